' Rounds a Double to kt decimal places by scaling with 10 ^ kt, working on the magnitude and
' restoring the sign afterwards. rnd455 rounds halves up, or to even when Cal.Keta is 1; MrmDW
' truncates. Both add a bias of about 1e-14 of the value's size, so results that fall just short
' of a boundary through binary error still cross it. Zero returns at once, which also keeps Log10
' off zero.
Option Strict Off
Option Explicit On
Module Marume
	Public Function rnd455(ByVal Value As Double, ByVal kt As Double) As Double
		Dim i, minus As Integer
        Dim a, b As Double

        minus = 0
		If Value = 0 Then
            rnd455 = Value '2024/03/08
        Else
			If Value < 0 Then
				minus = 1
				Value = -Value
			End If
            a = 10 ^ kt
            Value = Value * a
            If Include.Blgdata.Cal.Keta = 1 Then
                b = Value - Fix(Value)
                ' A fraction within the bias of 0.5 counts as an exact half. For example, 2.345 at
                ' kt 2 scales to about 234.5; Fix gives 234, which is even, so the result is 2.34,
                ' whereas the other branch gives 2.35.
                If b > 0.5 - (1 / (10 ^ (14 - Int(Log10(Value))))) And b < 0.5 + (1 / (10 ^ (14 - Int(Log10(Value))))) Then
                    If Fix(Value) Mod 2 = 0 Then
                        Value = Fix(Value)
                    Else
                        Value = Fix(Value) + 1
                    End If
                Else
                    Value = Value + 0.5 + (1 / (10 ^ (14 - Int(Log10(Value)))))
                    Value = Fix(Value)
                End If
            Else
                Value = Value + 0.5 + (1 / (10 ^ (14 - Int(Log10(Value)))))
                Value = Fix(Value)
            End If
            Value = Value / a
            If minus = 1 Then
                Value = -Value
            End If
            rnd455 = Value
        End If
	End Function
    Function Log10(ByVal x As Double)
        Log10 = Math.Log(x) / Math.Log(10)
    End Function
    Public Function MrmDW(ByVal Value As Double, ByVal kt As Double) As Double
        Dim i, minus As Integer
        Dim a As Double
        minus = 0
        If Value = 0 Then
            MrmDW = Value
            Exit Function
        End If
        If Value < 0 Then
            minus = 1
            Value = -Value
        End If
        a = 10 ^ kt
        Value = Value * a
        ' Example: 0.29 at kt 2 scales to 28.999999999999996, and the bias lifts it past 29, so
        ' 0.29 is returned rather than 0.28.
        Value = Fix(Value + (1 / (10 ^ (14 - Int(Log10(Value))))))
        Value = Value / a
        If minus = 1 Then
            Value = -Value
        End If

        MrmDW = Value
    End Function

End Module
