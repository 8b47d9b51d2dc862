' Stand-in for the suite's input box NnsTextBox: a TextBox that selects its text on entry and, on
' leaving, takes its default when empty, refuses a number out of its range and formats the number.
Imports System.ComponentModel

Namespace NnsTextBox

    Public Class NnsTextBox
        Inherits TextBox

        Public Enum CHAR_MODE
            日本語可
        End Enum

        Public Enum USE_MODE
            半角のみ
        End Enum

        Public Property NnsCharMode As CHAR_MODE
        Public Property NnsDecimal As Integer
        Public Property NnsDefault As String = ""
        Public Property NnsErrValue As Boolean
        Public Property NnsExitCheck As Boolean
        Public Property NnsFormat As String = ""
        Public Property NnsMaxByte As Integer
        Public Property NnsMaxValue As Decimal
        Public Property NnsMinValue As Decimal
        Public Property NnsMode As USE_MODE
        Public Property NnsMsg As String = ""
        Public Property NnsNextFocus As Boolean
        Public Property NnsOnlyChar As String = ""
        Public Property NnsSelAll As Boolean
        Public Property Nnsﾏｲﾅｽ As Boolean

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            MyBase.OnEnter(e)
            If NnsSelAll Then SelectAll()
        End Sub

        ' A number out of range, or negative without Nnsﾏｲﾅｽ, shows NnsMsg and keeps the focus here.
        Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
            Dim decValue As Decimal

            If NnsExitCheck Then
                If Text.Trim = "" Then Text = NnsDefault
                If Not Decimal.TryParse(Text.Replace(",", ""), decValue) OrElse decValue < NnsMinValue OrElse decValue > NnsMaxValue _
                   OrElse (decValue < 0 AndAlso Not Nnsﾏｲﾅｽ) Then
                    MessageBox.Show(NnsMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    e.Cancel = True
                    SelectAll()
                ElseIf NnsFormat <> "" Then
                    Text = decValue.ToString(NnsFormat)
                End If
            End If
            MyBase.OnValidating(e)
        End Sub
    End Class

End Namespace
