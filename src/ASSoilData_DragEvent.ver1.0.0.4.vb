' Takes soil data in XML that is dragged onto a control, either as a dropped .xml file or as text
' in one of several data formats, and deserializes it into ASSoilData. It then copies the first
' dataset's samples into the soil grid on FrmM_KuiDos. ASPortHandlerToDragEvent wires a control's
' DragEnter and DragDrop events. DragEnter only chooses the cursor effect, while DragDrop picks a
' source, gets the text and passes it to ProcessXmlData. ProcessXmlData writes a summary to the
' console, fills the grid and has the form reload and redisplay it, rethrowing any error so that
' DragDrop reports it.
Imports System.IO
Imports System.Text
Imports System.Xml.Serialization

Friend Module ASSoilData_DragEvent

    Public Sub ASPortHandlerToDragEvent(targetControl As Control)
        '   対象コントロールに手動でイベントハンドラを追加
        targetControl.AllowDrop = True
        ' Each call adds another pair of handlers, so calling this twice on one control runs every
        ' drop twice.
        AddHandler targetControl.DragEnter, AddressOf ASSoil_DragEnter
        AddHandler targetControl.DragDrop, AddressOf ASSoil_DragDrop
    End Sub

    ' ドラッグ時のビジュアルフィードバック
    Private Sub ASSoil_DragEnter(sender As Object, e As DragEventArgs)
        ' XMLや各種テキストデータをサポート
        If e.Data.GetDataPresent(DataFormats.Text) OrElse
           e.Data.GetDataPresent(DataFormats.UnicodeText) OrElse
           e.Data.GetDataPresent("text/xml") OrElse
           e.Data.GetDataPresent("application/xml") OrElse
           e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Copy is offered for any text, even text that is not XML. The content is only checked
            ' on drop, where deserialization fails for it.
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ' ドロップ完了時の処理
    Private Sub ASSoil_DragDrop(sender As Object, e As DragEventArgs)
        ' One Try covers loading, deserializing and the grid update. If it fails part way through
        ' the grid, the rows already written stay changed.
        Try
            Dim xmlData As String = Nothing

            ' ドラッグ元のアプリケーションからXMLデータを取得
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                ' XMLファイルがドロップされた場合
                Dim files As String() = CType(e.Data.GetData(DataFormats.FileDrop), String())
                ' When several files are dropped, only the first path is used. An empty array
                ' leaves xmlData as Nothing, which leads to the "empty" warning.
                If Not files Is Nothing AndAlso files.Length > 0 Then
                    Dim filePath As String = files(0)
                    ' The extension test ignores case, so "DATA.XML" passes. Any other extension
                    ' returns without touching the grid.
                    If Not String.IsNullOrEmpty(filePath) AndAlso Path.GetExtension(filePath).Equals(".xml", StringComparison.OrdinalIgnoreCase) Then
                        ' XmlDocument follows a byte order mark or the encoding declared in the
                        ' XML header, so files in other encodings also read correctly.
                        Dim doc As New System.Xml.XmlDocument() With {.PreserveWhitespace = True}
                        doc.Load(filePath)
                        ' OuterXml turns the loaded document back into a string. That string is
                        ' parsed a second time by XmlSerializer in ProcessXmlData.
                        xmlData = doc.OuterXml
                    Else
                        MessageBox.Show("XMLファイル（.xml）をドロップしてください。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return
                    End If
                End If
            ElseIf e.Data.GetDataPresent("application/xml") Then
                ' The file drop is checked first, then application/xml, text/xml, Unicode text and
                ' plain text, and the first format present wins. CStr throws if the stored object
                ' cannot be converted, and the Catch below shows that error.
                xmlData = CStr(e.Data.GetData("application/xml"))
            ElseIf e.Data.GetDataPresent("text/xml") Then
                xmlData = CStr(e.Data.GetData("text/xml"))
            ElseIf e.Data.GetDataPresent(DataFormats.UnicodeText) Then
                xmlData = CStr(e.Data.GetData(DataFormats.UnicodeText))
            ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
                xmlData = CStr(e.Data.GetData(DataFormats.Text))
            End If

            ' XMLデータが取得できた場合の処理
            If Not String.IsNullOrEmpty(xmlData) Then
                ProcessXmlData(xmlData)
                ' ProcessXmlData rethrows its errors, so this message appears only for
                ' text that deserializes.
                MessageBox.Show("XMLデータを正常に受け取りました。", "成功", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("XMLデータが空です。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            MessageBox.Show($"ドロップ処理中にエラーが発生しました: {ex.Message}", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ' XMLデータを処理するメソッド
    Private Sub ProcessXmlData(xmlData As String)
        Try
            ' A new serializer is built on every drop. Deserialize throws when the root element
            ' name or namespace differs from the XmlRoot on ASSoilData.
            Dim serializer As New XmlSerializer(GetType(ASSoilData))
            Using reader As New StringReader(xmlData)
                Dim soilData As ASSoilData = CType(serializer.Deserialize(reader), ASSoilData)

                ' デシリアライズされたデータを処理（例：コンソールに出力）
                Console.WriteLine($"プロジェクト名: {soilData.Project.ProjectName}")
                Console.WriteLine($"プロジェクトID: {soilData.Project.ProjectId}")
                Console.WriteLine($"作成者: {soilData.Project.Author}")
                Console.WriteLine($"データセット数: {soilData.Datasets.Count}")

                For Each dataset In soilData.Datasets
                    Console.WriteLine($"  データセット名: {dataset.Name}")
                    Console.WriteLine($"    サンプル数: {dataset.Samples.Count}")
                    For Each soilSample In dataset.Samples
                        Console.WriteLine($"      サンプルID: {soilSample.SampleID}, 層上限: {soilSample.ElevationTop}m, 土質: {soilSample.SoilType}")
                    Next
                Next

                ' 先頭のデータセットのサンプルを土質条件のグリッドへ 1 層 1 行で入れ（支持地盤の列はそのまま）、
                ' その次の行を空けて層の終わりとし、入力と同じく画面から土層データに取り込んで表示し直す
                Dim ds As SoilDataset = soilData.Datasets(0)
                ' Datasets(0) on the line above throws when the XML has no Dataset element. The
                ' error is logged, rethrown and shown as the drop error.
                Dim Grid As AEC_GRID = FrmM_KuiDos.GridofDoso
                ' Math.Min caps the copy at the grid's row count. For example, 12 samples on a
                ' 10-row grid fill rows 0 to 9 and drop the last two samples.
                For k As Integer = 0 To Math.Min(ds.Samples.Count, Grid.RowCount) - 1
                    With ds.Samples(k)
                        ' The nine values go to columns 0 to 8 in order, with column 4 written
                        ' back with its own current value. CStr and ToString use the current
                        ' culture, so decimal separators follow the system settings.
                        Grid.Rows(k).SetValues(CStr(.ElevationTop), .Cohesion_Co.ToString, .Cohesion_Gradient_K.ToString, .Cohesion_ReferenceElevation.ToString,
                                               Grid.Rows(k).Cells(4).Value, .Kh_CalcMethod, .Nvalue.ToString, .Kh.ToString, .E0.ToString)
                    End With
                Next
                ' Blanks column 0 of the row just after the last sample, for example row 5 when
                ' there are 5 samples. When the samples fill the grid, no row is blanked. Rows
                ' past the blanked one keep their old values.
                If ds.Samples.Count < Grid.RowCount Then Grid.Rows(ds.Samples.Count).Cells(0).Value = ""
                ' GetTabData_Dos runs before SetTabData_Dos so that the redisplay works from the
                ' values just written into the grid.
                FrmM_KuiDos.GetTabData_Dos()
                FrmM_KuiDos.SetTabData_Dos()
            End Using

        Catch ex As Exception
            Console.WriteLine($"XMLデシリアライズエラー: {ex.Message}")
            ' Rethrowing keeps the original stack and lets DragDrop show the error box. Without
            ' it, the success message would appear after a failure.
            Throw
        End Try
    End Sub
End Module
