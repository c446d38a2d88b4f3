''' <summary>
''' Enables dropping a file onto every control nested inside a given parent. AddHandlerToDragEvent
''' walks the control tree, sets AllowDrop on each descendant and attaches both handlers; the parent
''' itself is not registered. Control_DragEnter shows the copy cursor only for a single file that
''' File_Open_Check returns 0 for. Control_DragDrop repeats those checks, calls FrmMain.ChkPirData
''' and SaveCheck, and opens the file unless SaveCheck returns 2.
''' </summary>
Module Custom_DragEvent

    ''' <summary>
    ''' AddHandler does not check for existing handlers, so calling this again on the same tree
    ''' makes each drag event run its handler twice.
    ''' </summary>
    Public Sub AddHandlerToDragEvent(ByVal parent As Control)
        For Each p As Control In parent.Controls
            p.AllowDrop = True
            AddHandler p.DragEnter, AddressOf Control_DragEnter
            AddHandler p.DragDrop, AddressOf Control_DragDrop
            'Recursive method to add the handler for sub controls.
            If p.HasChildren Then
                AddHandlerToDragEvent(p)
            End If
        Next
    End Sub
    Private Sub Control_DragEnter(sender As Object, e As DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim fileName() As String = CType(e.Data.GetData(DataFormats.FileDrop, False), String())
            ' Dropping several files at once, such as two, gives None, so at most one file is ever
            ' opened.
            If (fileName.Length = 1) Then
                If (File_Open_Check(fileName(0)) = 0) Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.None
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub Control_DragDrop(sender As Object, e As DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim fileName() As String = CType(e.Data.GetData(DataFormats.FileDrop, False), String())
            If (fileName.Length = 1) Then
                If (File_Open_Check(fileName(0)) = 0) Then
                    FrmMain.ChkPirData()
                    If CInt(SaveCheck()) <> 2 Then
                        ' Set_FileOpen_Form runs only when File_Open_SetFMenu returns 0.
                        If CInt(File_Open_SetFMenu(fileName(0))) = 0 Then FrmMain.Set_FileOpen_Form()
                    End If
                End If
            End If
        End If
    End Sub

End Module
