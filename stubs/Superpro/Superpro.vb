' スタンドイン: センチネル SuperPro キーの外部クラス Superpro（キーとそのドライバは入手できない）。
' プログラムは作成するだけで、メンバーは使わない。キーは見つからず、ドライバ (sx32w.dll) も呼ばない。

Namespace Global

    ''' <summary>
    ''' SuperPro キー (スタンドイン)。キーは無い。
    ''' </summary>
    Public Class Superpro
    End Class

End Namespace
