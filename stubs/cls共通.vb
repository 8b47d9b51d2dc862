' Stand-in for the suite's common classes cls共通: the JAN check digit and the password box.
Namespace cls共通

    Public Class mClsＪＡＮ管理
        Public mlngInJAN As Long
        Public mlngOutJAN As Long

        ' mlngInJAN as the first twelve digits of a JAN-13 (leading zeros where it is shorter), with its
        ' modulus-10 check digit into mlngOutJAN. False for zero, a negative code or thirteen digits or more.
        Public Function fncＪＡＮ_Chk_Add() As Boolean
            Dim strCode As String
            Dim intSum As Integer = 0

            If mlngInJAN <= 0 OrElse mlngInJAN > 999999999999 Then Return False
            strCode = mlngInJAN.ToString("000000000000")
            For i As Integer = 0 To 11
                ' Weights 1 and 3 in turn from the left.
                intSum += CInt(strCode.Substring(i, 1)) * If(i Mod 2 = 0, 1, 3)
            Next
            mlngOutJAN = mlngInJAN * 10 + (10 - intSum Mod 10) Mod 10
            Return True
        End Function
    End Class

    ' Asks for a staff member's number password.
    Public Class mFrmPassWord
        Inherits Form

        Public mintPassWord As Integer

        Private ReadOnly txtPassWord As New TextBox With {.UseSystemPasswordChar = True, .Location = New Point(12, 12), .Width = 160}
        Private ReadOnly btnOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(180, 10)}

        Public Sub New()
            Text = "パスワード"
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(268, 44)
            AcceptButton = btnOK
            Controls.AddRange({txtPassWord, btnOK})
        End Sub

        ' Each showing starts empty; OK puts the number typed into mintPassWord (empty is 0).
        Public Shadows Function ShowDialog() As DialogResult
            txtPassWord.Text = ""
            mintPassWord = 0
            ShowDialog = MyBase.ShowDialog()
            If ShowDialog = DialogResult.OK Then mintPassWord = CInt(Val(txtPassWord.Text))
        End Function
    End Class

End Namespace
