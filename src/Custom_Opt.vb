''' <summary>
''' Gives button-style radio buttons background and text colours that follow their checked and
''' enabled state. AddHandlerToRadioButtons searches a control tree recursively and attaches
''' CheckedChanged and EnabledChanged handlers to each RadioButton whose Appearance is Button. Both
''' handlers call UpdateRadioButtonBackColor. Colours change only when one of these events fires, so
''' registering the handlers does not restyle a button's current look.
''' </summary>
Module Custom_Opt

    Public Sub AddHandlerToRadioButtons(ByVal parent As Control)
        For Each p As Control In parent.Controls
            If TypeOf p Is RadioButton Then
                Dim rb As RadioButton = CType(p, RadioButton)
                ' Radio buttons with normal appearance are skipped, and a radio button's own
                ' children are never searched because recursion happens only in the ElseIf branch.
                If rb.Appearance = Appearance.Button Then
                    AddHandler rb.CheckedChanged, AddressOf RadioButton_CheckedChanged
                    ' EnabledChangedイベントを追加
                    AddHandler rb.EnabledChanged, AddressOf RadioButton_EnabledChanged
                End If
            ElseIf p.HasChildren Then
                'Recursive method to add the handler for sub controls.
                AddHandlerToRadioButtons(p)
            End If
        Next
    End Sub
    Private Sub RadioButton_CheckedChanged(sender As Object, e As EventArgs)
        UpdateRadioButtonBackColor(CType(sender, RadioButton))
    End Sub

    Private Sub RadioButton_EnabledChanged(sender As Object, e As EventArgs)
        UpdateRadioButtonBackColor(CType(sender, RadioButton))
    End Sub

    ''' <summary>
    ''' Checked and Enabled select one of four backgrounds: checked and enabled is SkyBlue, checked
    ''' and disabled is LightGray at alpha 192, unchecked and enabled is RGB 235,235,245, and
    ''' unchecked and disabled is Transparent.
    ''' </summary>
    Private Sub UpdateRadioButtonBackColor(radioButton As RadioButton)
        ' チェックされている場合
        If radioButton.Checked Then
            If radioButton.Enabled Then
                ' 薄い水色
                radioButton.BackColor = Color.SkyBlue
            Else
                ' 薄い灰色
                radioButton.BackColor = Color.FromArgb(192, Color.LightGray)
            End If
        Else
            ' チェックされていない場合:  薄い青色に戻す
            If radioButton.Enabled Then
                radioButton.BackColor = Color.FromArgb(235, 235, 245)
            Else
                radioButton.BackColor = Color.Transparent
            End If
        End If

        ' 無効な時にテキストが背景色とほとんど同じ黒ならば明るい灰色にする
        If radioButton.Enabled Then
            ' Enabled buttons return to the system text colour, so a button that was disabled and
            ' then re-enabled does not keep the grey text.
            radioButton.ForeColor = SystemColors.ControlText
        Else
            radioButton.ForeColor = Color.FromArgb(205, 205, 205)
            ' 無効な時にテキストが背景色とほとんど同じなので、描画を強制的に再実行する
            radioButton.Invalidate()
        End If
    End Sub

End Module
