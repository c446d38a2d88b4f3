Imports Microsoft.VisualBasic

''' <summary>
''' Keeps a check file, NetKey.DAT under PIR_PATH, for the net-key path of the protection check.
''' NetKey_Create writes a limit and a timestamp. NetKey_Limit reads the limit back, and
''' NetKey_Avoid only tests whether the file exists. NetKey_On and NetKey_LCheck read nothing and
''' always return -1, the evaluation mode.
''' </summary>
Module basNetKey

    Private Const NETKEY_FILE As String = "\NetKey.DAT"

    '// ロック回避 (WebLicense.Avoid を呼ぶか)
    Public g_Avoid As Boolean

    ''' <summary>
    ''' 前回のチェック用ファイル (PIR_PATH\NetKey.DAT) が残っていればロックを回避する。
    ''' </summary>
    Public Function NetKey_Avoid() As Boolean
        ' Dir returns the file name only when the file exists, so a leftover file turns avoidance
        ' on whatever it contains.
        Return Dir(PIR_PATH & NETKEY_FILE, FileAttribute.Normal) <> ""
    End Function

    ''' <summary>
    ''' WebLicense に接続できない時 (-99) のネットキー起動。照合できるキーが無いので評価版 (-1)。
    ''' </summary>
    Public Function NetKey_On() As Integer
        Return -1       '評価版モード
    End Function

    ''' <summary>
    ''' ネットキー起動中の再チェック。照合できるキーが無いので評価版 (-1)。
    ''' </summary>
    Public Function NetKey_LCheck() As Integer
        Return -1       '評価版モード
    End Function

    ''' <summary>
    ''' １時間後のチェック用ファイル (PIR_PATH\NetKey.DAT) を作る。1行目 = 期限、2行目 = 作成日時。
    ''' </summary>
    Public Sub NetKey_Create(ByVal Limit As Integer)
        Dim fno As Integer = FreeFile()

        FileOpen(fno, PIR_PATH & NETKEY_FILE, OpenMode.Output)
        PrintLine(fno, CStr(Limit))
        PrintLine(fno, Format(Now, "yyyy/MM/dd HH:mm:ss"))
        FileClose(fno)
    End Sub

    ''' <summary>
    ''' チェック用ファイルの期限を返す。ncd = ファイルが有るか。無ければ 0。
    ''' </summary>
    Public Function NetKey_Limit(ByRef ncd As Boolean) As Integer
        Dim fno As Integer
        Dim sLine As String = ""

        ncd = (Dir(PIR_PATH & NETKEY_FILE, FileAttribute.Normal) <> "")
        If ncd = False Then Return 0

        fno = FreeFile()
        FileOpen(fno, PIR_PATH & NETKEY_FILE, OpenMode.Input)
        ' Only the first line, the limit, is read; the timestamp line is ignored.
        If Not EOF(fno) Then sLine = LineInput(fno)
        FileClose(fno)
        ' Val stops at the first non-numeric character, so an empty or non-numeric first line
        ' gives 0, the same as a missing file.
        Return CInt(Val(sLine))
    End Function

End Module
