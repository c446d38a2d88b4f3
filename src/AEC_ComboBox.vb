''' <summary>
''' 入力画面のコンボボックス（AEC_GRID と組で使う ComboBox）
''' </summary>
Public Class AEC_ComboBox
    Inherits ComboBox
End Class
