' Stand-in for RenleTro.Windows.Forms.FormValidator: each Add method shows the value in its box and
' registers a rule for it; IsControlValid checks the box's current text against that rule.
Imports System.Text.RegularExpressions

Namespace RenleTro.Windows.Forms
    Public Class FormValidator
        Public Event MovingFocusToControl(Ctrl As Control)

        Private ReadOnly m_rules As New Collections.Generic.Dictionary(Of Control, Func(Of String, Boolean))

        Private Sub Add(box As Control, value As Object, rule As Func(Of String, Boolean))
            box.Text = CStr(value)
            m_rules(box) = rule
        End Sub

        Public Sub AddNotBlank(box As Control, value As String)
            Add(box, value, Function(t) t.Trim() <> "")
        End Sub

        Public Sub AddInteger(box As Control, value As Integer, min As Integer, max As Integer)
            Add(box, value, Function(t)
                                Dim i As Integer
                                Return Integer.TryParse(t, i) AndAlso i >= min AndAlso i <= max
                            End Function)
        End Sub

        Public Sub AddDouble(box As Control, value As Double, min As Double, max As Double, decimals As Integer)
            Add(box, value, Function(t)
                                Dim d As Double
                                Return Double.TryParse(t, d) AndAlso d >= min AndAlso d <= max AndAlso Math.Round(d, decimals) = d
                            End Function)
        End Sub

        Public Sub AddCustomRegEx(box As Control, value As String, pattern As String)
            Add(box, value, Function(t) Regex.IsMatch(t, pattern))
        End Sub

        ''' <summary>
        ''' A control with no rule is valid. A failing control raises MovingFocusToControl first.
        ''' </summary>
        Public Function IsControlValid(control As Control) As Boolean
            Dim rule As Func(Of String, Boolean) = Nothing
            If Not m_rules.TryGetValue(control, rule) OrElse rule(control.Text) Then Return True
            RaiseEvent MovingFocusToControl(control)
            Return False
        End Function
    End Class
End Namespace
