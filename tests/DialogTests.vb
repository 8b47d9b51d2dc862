' The searches that Home and a double-click open.
Public Class DialogTests

    <Fact>
    Sub DepartmentSearch_PickFillsCodeAndNameAndMovesOn_EscKeepsTypedCode()
        OnScreen(Sub(frm)
                     frm.ActiveControl = frm.txtBUMON
                     ' The pick is arranged before Home opens the search; once the search returns,
                     ' the code 20, its department name and the focus on txtPRICE show that the
                     ' pick was taken.
                     Pick(20)
                     Press(frm.txtBUMON, Keys.Home)
                     Assert.Equal("20", frm.txtBUMON.Text)
                     Assert.Equal("雑貨", frm.lblBUMON_NM.Text)
                     Assert.Same(frm.txtPRICE, frm.ActiveControl)
                     frm.txtBUMON.Text = "10"
                     ' Closing without a pick leaves mblnOutFlag False, because ShowDialog clears
                     ' it on each showing, so the typed 10 stays and only its name is looked up.
                     Answer(Sub(dlg) dlg.Close())
                     Press(frm.txtBUMON, Keys.Home)
                     Assert.Equal("10", frm.txtBUMON.Text)
                     Assert.Equal("婦人服", frm.lblBUMON_NM.Text)
                     Assert.Equal({"マスター検索", "マスター検索"}, Said)
                 End Sub)
    End Sub

    <Fact>
    Sub StaffAndCustomerSearch_PickFillsCodeAndName()
        OnScreen(Sub(frm)
                     ' The staff field is reached on tab 4 and the customer field on tab 3; the
                     ' staff search opens by double-click and the customer search by Home.
                     frm.TabControl1.SelectedIndex = 4
                     frm.ActiveControl = frm.txtTanto
                     Pick(3)
                     Raise(frm.txtTanto, "OnDoubleClick", EventArgs.Empty)
                     Assert.Equal("3", frm.txtTanto.Text)
                     Assert.Equal("佐藤 次郎", frm.lblTanto_NM.Text)
                     frm.TabControl1.SelectedIndex = 3
                     frm.ActiveControl = frm.txt顧客
                     Pick(1002)
                     Press(frm.txt顧客, Keys.Home)
                     Assert.Equal("1002", frm.txt顧客.Text)
                     Assert.Equal("田中 美咲", frm.lbl顧客_NM.Text)
                 End Sub)
    End Sub

    ' The MATE setting chooses the picker; the second one lists colour and size by name.
    <Theory>
    <InlineData("1", "CD NM UKINS")>
    <InlineData("0", "CD NM UKINS COLOR SSIZE")>
    Sub ProductPicker_SearchedPickFillsJan(ByVal strMATE As String, ByVal strColumns As String)
        ' Collects the row count before searching, then the column names and cell values after it,
        ' so that one assertion at the end checks all three.
        Dim strListed As String = ""
        OnScreen(Sub(frm)
                     frm.TabControl1.SelectedIndex = 0
                     frm.txtTenpo.Text = "2"
                     Answer(Sub(dlg)
                                Dim dgv As DataGridView = dlg.Controls.OfType(Of DataGridView).Single()
                                ' The leading 0 in the expected text shows that the list stays
                                ' empty until the search button runs.
                                strListed = dgv.RowCount & " / "
                                dlg.Controls.OfType(Of TextBox).Single().Text = "セーター"
                                dlg.Controls.OfType(Of Button).Single().PerformClick()
                                strListed &= String.Join(" ", dgv.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name)) & " / " &
                                             String.Join(" ", dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))))
                                ' Double-clicking row 0 picks the first listed product, and its
                                ' code becomes the JAN field's text; the last digit 4 is the
                                ' modulus-10 check digit of 490123456789, whose weighted sum is
                                ' 126.
                                Raise(dgv, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
                            End Sub)
                     Press(frm.txtJan, Keys.Home)
                     Assert.Equal("4901234567894", frm.txtJan.Text)
                 End Sub, "MATE", strMATE)
        Assert.Equal("0 / " & strColumns & " / 4901234567894 ウールセーター 4400" & If(strMATE = "0", " ネイビー M", ""), strListed)
    End Sub

End Class
