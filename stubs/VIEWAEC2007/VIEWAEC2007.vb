' 外部プログラム VIEWAEC2007.EXE（印刷プレビュー・印刷ビューア）のスタンドイン。
' 本体（印刷）が PIR_PATH で引数 "/NotEdit /PDTOPEN" を付けて起動し、終了を待つ（カレントフォルダ = PIR_PATH）。
' 画面には何も出さず、表示を頼まれた内容（引数とカレントフォルダの *.pdt）を VIEWAEC2007.txt に残して終わる。
Friend Module VIEWAEC2007
    Private ReadOnly Enc As Text.Encoding = Text.Encoding.GetEncoding("Shift-JIS")

    Sub Main(ByVal args() As String)
        Dim o As New List(Of String) From {String.Join(" ", args)}
        For Each f As String In Directory.GetFiles(".", "*.pdt").OrderBy(Function(s) s)
            o.Add("[" & Path.GetFileName(f) & "]")
            o.AddRange(File.ReadAllLines(f, Enc))
        Next f
        File.WriteAllLines("VIEWAEC2007.txt", o, Enc)
    End Sub
End Module
