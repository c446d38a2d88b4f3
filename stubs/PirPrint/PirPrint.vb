' 外部プログラム PirPrint.exe（検討方向ごとの計算書印刷データ作成）のスタンドイン。
' 本体（印刷）が印刷する検討方向ごとに PIR_PATH でファイル名だけで起動する（引数なし・カレントフォルダ = PIR_PATH）。
' 読む : CAL_DATA（3行目 = 結果番号 i、4行目 = 印刷順 n）、CAL_FL_DAT、CAL_TM_DAT、kekka<i>.dat、
'        あれば HKY_kyy<i>.csv / HKY_gnk<i>.csv（本体が計算した杭頭補強の結果）
' 書く : PirPrint<n>.pdt（検討方向の照査結果の一覧を平文で）
Friend Module PirPrint
    Private ReadOnly Enc As Text.Encoding = Text.Encoding.GetEncoding("Shift-JIS")

    Sub Main()
        Dim cd() As String = File.ReadAllLines("CAL_DATA", Enc)
        Dim i As Integer = CInt(Val(cd(2)))
        Dim o As New List(Of String) From {"計算書　" & {"法線平行方向1", "法線平行方向2", "法線直角方向1", "法線直角方向2"}(i)}
        For Each f As String In {"CAL_FL_DAT", "CAL_TM_DAT", "kekka" & i & ".dat", "HKY_kyy" & i & ".csv", "HKY_gnk" & i & ".csv"}
            If File.Exists(f) Then
                o.Add("[" & f & "]")
                o.AddRange(File.ReadAllLines(f, Enc))
            End If
        Next f
        File.WriteAllLines("PirPrint" & CInt(Val(cd(3))) & ".pdt", o, Enc)
    End Sub
End Module
