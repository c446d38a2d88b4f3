''' <summary>
''' 文字列処理（固定長フィールドの書込み、Shift-JIS のバイト長）
''' </summary>
Module StrTool
    ''' <summary>
    ''' 数値を Format の書式で文字列にし、width 桁に右詰めします。
    ''' 読込み側は Val(Mid(行, 1 + 11*k, 11)) で切り出すので、既定は 11 桁です。
    ''' </summary>
    Public Function ValToStr(ByVal value As Object, ByVal fmt As String, Optional ByVal width As Integer = 11) As String
        Return Strings.Format(value, fmt).PadLeft(width)
    End Function
    ''' <summary>
    ''' 1項目（書式化した値と区切りの半角空白1個）を返します。読込み側（OpenFile_Hky）は1個の空白で分けます。
    ''' </summary>
    Public Function ValToStrB(ByVal value As Object, ByVal fmt As String) As String
        Return Strings.Format(value, fmt) & " "
    End Function
    ''' <summary>
    ''' Shift-JIS でのバイト長を返します。
    ''' </summary>
    Public Function LenB(ByVal s As String) As Integer
        Return System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(s)
    End Function
End Module
