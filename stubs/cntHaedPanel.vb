' Stand-in for the suite's header panel cntHaedPanel: the screen's title, system name and version,
' and the store, terminal and staff member, across the top.
Namespace cntHaedPanel

    Public Class cntHeadPanel
        Inherits UserControl

        ' 0 title, 1 system name, 2 version, 3 to 8 the store, terminal and staff captions and values,
        ' 9 the staff member's name.
        Public mcntHP_NAME(9) As String

        Private ReadOnly mlblNAME(9) As Label

        Public Sub mcntHP_Init()
            Dim pntAt() As Point = {New Point(8, 12), New Point(8, 60), New Point(200, 60), New Point(600, 12), New Point(700, 12),
                                    New Point(600, 38), New Point(700, 38), New Point(600, 64), New Point(700, 64), New Point(770, 64)}

            BackColor = Color.FromArgb(192, 192, 255)
            Controls.Clear()
            For i As Integer = 0 To 9
                mlblNAME(i) = New Label With {.AutoSize = True, .Location = pntAt(i), .Font = New Font(Font.FontFamily, If(i = 0, 20, 11))}
                Controls.Add(mlblNAME(i))
            Next
        End Sub

        Public Sub mcntHP_Disp()
            For i As Integer = 0 To 9
                mlblNAME(i).Text = mcntHP_NAME(i)
            Next
        End Sub
    End Class

End Namespace
