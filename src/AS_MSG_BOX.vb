''' <summary>
''' Routes message prompts through one shared AS_MsgBox instance, with an OK-only default and a
''' fixed default title.
''' </summary>
Public Module AS_MSG_BOX

    Private ReadOnly _box As New AS_MSGBOX.AS_MsgBox()

    Public Function AS_MSG(prompt As Object, Optional buttons As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional title As String = "メッセージ", Optional fnt As Font = Nothing) As MsgBoxResult
        Return _box.AS_MsgBox(prompt, buttons, title, fnt)
    End Function

End Module
