' 外部プログラム PirFileCreate.exe（計算結果ファイルの保管・復元）のスタンドイン。
' 本体（Run_PirFileCreate）が PIR_PATH でファイル名だけで起動する（引数なし・カレントフォルダ = PIR_PATH）。
' 読む : CAL_FILE（1行目 = 保管ファイル名 Cal_Pir3、2行目 = 保管フォルダ PIR_CPATH、3行目 = m、4行目 = n）
' m = 0 : カレントフォルダの組 n のファイルを <PIR_CPATH><Cal_Pir3>.<PIL|EKS|PJS> に保管する
' m = 1 : 保管ファイルから組 n のファイルをカレントフォルダへ戻す（保管ファイルがなければ何もしない）
' 組 n = 0 : *.csv, kekka*.dat, PIR_WIN_SI.CAL / 1 : *.csw / 2 : *.csj, PIR_WIN_JS*.CAL, PIR_KuiPST.sPST
' 保管ファイルの形式（このスタンドイン独自のテキスト）: ファイル名 / 行数 / その行 … の繰り返し
Friend Module PirFileCreate
    Private ReadOnly Enc As Text.Encoding = Text.Encoding.GetEncoding("Shift-JIS")

    Sub Main()
        Dim cf() As String = File.ReadAllLines("CAL_FILE", Enc)
        Dim dir As String = cf(1).Replace("\"c, Path.DirectorySeparatorChar)
        Dim m As Integer = CInt(Val(cf(2))), n As Integer = CInt(Val(cf(3)))
        Dim pat()() As String = {New String() {"*.csv", "kekka*.dat", "PIR_WIN_SI.CAL"}, New String() {"*.csw"}, New String() {"*.csj", "PIR_WIN_JS*.CAL", "PIR_KuiPST.sPST"}}
        Dim arc As String = Path.Combine(dir, cf(0) & "." & {"PIL", "EKS", "PJS"}(n))

        If m = 0 Then
            Directory.CreateDirectory(dir)
            Dim o As New List(Of String)
            For Each f As String In pat(n).SelectMany(Function(p) Directory.GetFiles(".", p)).Select(Function(p) Path.GetFileName(p)).Distinct()
                Dim ls() As String = File.ReadAllLines(f, Enc)
                o.Add(f)
                o.Add(CStr(ls.Length))
                o.AddRange(ls)
            Next f
            File.WriteAllLines(arc, o, Enc)
        ElseIf File.Exists(arc) Then
            Dim ls() As String = File.ReadAllLines(arc, Enc)
            Dim i As Integer = 0
            Do While i < ls.Length
                Dim c As Integer = CInt(ls(i + 1))
                File.WriteAllLines(ls(i), ls.Skip(i + 2).Take(c), Enc)
                i += c + 2
            Loop
        End If
    End Sub
End Module
