' 外部プログラム PirChkList.exe（入力データのチェックリスト印刷データ作成）のスタンドイン。
' 本体（印刷）が PIR_PATH でファイル名だけで起動する（引数なし・カレントフォルダ = PIR_PATH）。
' 読む : CAL_FL_DAT（題名・フォルダ）、CAL_TM_DAT（日付・時刻）、PIR_WIN.CAL（入力データ）
' 書く : PirChkList.pdt（入力データの一覧を平文で。本体が印刷開始時に *.pdt を消す）
Friend Module PirChkList
    Private ReadOnly Enc As Text.Encoding = Text.Encoding.GetEncoding("Shift-JIS")

    Sub Main()
        Dim o As New List(Of String) From {"チェックリスト（入力データ）"}
        For Each f As String In {"CAL_FL_DAT", "CAL_TM_DAT"}
            If File.Exists(f) Then o.AddRange(File.ReadAllLines(f, Enc))
        Next f
        o.Add("")
        o.AddRange(File.ReadAllLines("PIR_WIN.CAL", Enc))
        File.WriteAllLines("PirChkList.pdt", o, Enc)
    End Sub
End Module
