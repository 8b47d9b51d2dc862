' Adding each kind of tag to the list, the refusals of AddMakeInfo, and the list itself.
Public Class TagTests

    ' The visible cells of a row: kind, layout, code, name, amount, barcode, copies.
    Private Shared Function Shown(ByVal frm As frmMT0320, ByVal intRow As Integer) As String()
        ' Seven cells, because cell 7 holds the 削除 text and the cells after it carry the product
        ' details.
        Return frm.dgvTAG.Rows(intRow).Cells.Cast(Of DataGridViewCell).Take(7).Select(Function(c) Convert.ToString(c.Value)).ToArray()
    End Function

    <Fact>
    Sub Department_NameOnLeavingAndBarcodeOfPrefixDepartmentPriceCheckDigit()
        OnScreen(Sub(frm)
                     Type(frm, frm.txtBUMON, "15", frm.txtPRICE)
                     ' Leaving the box fills the name from the master.
                     Assert.Equal("紳士服", frm.lblBUMON_NM.Text)
                     Type(frm, frm.txtPRICE, "1980", frm.txtMAISUU)
                     frm.btn登録.PerformClick()
                     ' Barcode 2000150019806 is prefix 20, department 0015, price 001980 and the
                     ' check digit: odd places sum 12, even places 14×3=42, total 54, so 10−4
                     ' gives 6.
                     Assert.Equal({"部門", "1_BUMON.mllay", "15", "紳士服", "1980", "2000150019806", "1"}, Shown(frm, 0))
                 End Sub)
    End Sub

    <Fact>
    Sub Staff_PrefixCodeCheckDigit()
        OnScreen(Sub(frm)
                     frm.TabControl1.SelectedIndex = 4
                     Type(frm, frm.txtTanto, "2", frm.txtMAISUU)
                     frm.btn登録.PerformClick()
                     ' 21, code 0000000002, check 9: odd places sum 2, even places 3×3=9, total
                     ' 11, so 10−1 gives 9; the amount is 0.
                     Assert.Equal({"担当者", "2_TANTO.mllay", "2", "鈴木 花子", "0", "2100000000029", "1"}, Shown(frm, 0))
                 End Sub)
    End Sub

    <Fact>
    Sub Customer_NameFromMasterOrNotRegistered()
        OnScreen(Sub(frm)
                     frm.TabControl1.SelectedIndex = 3
                     Type(frm, frm.txt顧客, "9999", frm.txtMAISUU)
                     ' An unknown code only changes the label; 登録 is pressed after a known code is
                     ' typed.
                     Assert.Equal("得意先コード 未登録", frm.lbl顧客_NM.Text)
                     Type(frm, frm.txt顧客, "1001", frm.txtMAISUU)
                     frm.btn登録.PerformClick()
                     ' 22, code 0000001001, check 8 (odd 3 + even 3×3 = 12).
                     Assert.Equal({"顧客", "3_KOKYAKU.mllay", "1001", "高橋 一郎", "0", "2200000010018", "1"}, Shown(frm, 0))
                 End Sub)
    End Sub

    <Fact>
    Sub DiscountRate_CodeIsTheRate()
        OnScreen(Sub(frm)
                     frm.TabControl1.SelectedIndex = 2
                     Type(frm, frm.txt割引率, "10", frm.txtMAISUU)
                     frm.btn登録.PerformClick()
                     ' The rate itself is the code: 23, 0000000010, check 8; no name.
                     Assert.Equal({"％割引", "4_WARIBIKI.mllay", "10", "", "0", "2300000000108", "1"}, Shown(frm, 0))
                 End Sub)
    End Sub

    <Fact>
    Sub Markdown_AmountAlsoInAmountColumn()
        OnScreen(Sub(frm)
                     frm.TabControl1.SelectedIndex = 1
                     Type(frm, frm.txt値引後金額, "500", frm.txtMAISUU)
                     frm.btn登録.PerformClick()
                     ' The markdown amount goes in both code and amount: 24, 0000000500, check 1
                     ' (odd 2 + even 9×3 = 29).
                     Assert.Equal({"値引", "5_NEBIKI.mllay", "500", "", "500", "2400000005001", "1"}, Shown(frm, 0))
                 End Sub)
    End Sub

    <Fact>
    Sub Product_OfTheStoreWithItsNamesAndPrices()
        OnScreen(Sub(frm)
                     frm.TabControl1.SelectedIndex = 0
                     Type(frm, frm.txtTenpo, "2", frm.txtJan)
                     Type(frm, frm.txtJan, "4901234567894", frm.txtMAISUU)
                     frm.btn登録.PerformClick()
                     ' For a product the barcode is the JAN itself and the code cell is 0.
                     Assert.Equal({"商品", "6_SYOHN.mllay", "0", "ウールセーター", "4400", "4901234567894", "1"}, Shown(frm, 0))
                     ' Cell 8 onward: store, then the other product columns from the master, in
                     ' this order.
                     Assert.Equal({"2", "10", "300", "100", "6000", "4000", "2500", "2750", "婦人服", "東京商事", "アオイ衣料", "HB-001", "ネイビー", "M", "12"},
                                  frm.dgvTAG.Rows(0).Cells.Cast(Of DataGridViewCell).Skip(8).Select(Function(c) Convert.ToString(c.Value)))
                 End Sub)
    End Sub

    ' A store without its own row of a product takes the common row; with the store lock
    ' (SNAME 999/40) every store does.
    <Theory>
    <InlineData(0, "1", "5500")>
    <InlineData(0, "2", "4400")>
    <InlineData(1, "2", "5500")>
    Sub Product_StoreRowElseCommonRow(ByVal intLock As Integer, ByVal strTenpo As String, ByVal strPrice As String)
        ' Sets the lock before the screen opens; store 1 gets the common row's 5500, store 2 its
        ' own 4400, and with the lock on, store 2 gets 5500 too.
        Sql("UPDATE SNAME SET VALUE1 = " & intLock & " WHERE MAIN = 999 AND SUB = 40")
        Try
            OnScreen(Sub(frm)
                         frm.TabControl1.SelectedIndex = 0
                         Type(frm, frm.txtTenpo, strTenpo, frm.txtJan)
                         Type(frm, frm.txtJan, "4901234567894", frm.txtMAISUU)
                         frm.btn登録.PerformClick()
                         Assert.Equal(strPrice, Shown(frm, 0)(4))
                     End Sub)
        Finally
            ' Sets the lock back to 0 even if an assert fails, so other product tests see store
            ' rows.
            Sql("UPDATE SNAME SET VALUE1 = 0 WHERE MAIN = 999 AND SUB = 40")
        End Try
    End Sub

    <Fact>
    Sub JanEndKey_AddsCheckDigitToTwelveDigits()
        OnScreen(Sub(frm)
                     frm.TabControl1.SelectedIndex = 0
                     ' Twelve digits get a check digit: odd places 25, even 25×3=75, total 100, so
                     ' the check is 0.
                     frm.txtJan.Text = "490123456790"
                     Press(frm.txtJan, Keys.End)
                     Assert.Equal("4901234567900", frm.txtJan.Text)
                     ' A full thirteen digits is left as it is.
                     frm.txtJan.Text = "4901234567900"
                     Press(frm.txtJan, Keys.End)
                     Assert.Equal("4901234567900", frm.txtJan.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub Refusals_BadPrefixZeroCodeNoLayoutUnknownOrDeletedProduct()
        OnScreen(Sub(frm)
                     ' A one-digit prefix is refused at barcode making.
                     frm.txtJAN2桁_部門1.Text = "5"
                     Type(frm, frm.txtBUMON, "15", frm.txtMAISUU)
                     frm.btn登録.PerformClick()
                     frm.txtJAN2桁_部門1.Text = "20"
                     ' Code 0 is refused too.
                     Type(frm, frm.txtBUMON, "0", frm.txtMAISUU)
                     frm.btn登録.PerformClick()
                     Type(frm, frm.txtBUMON, "15", frm.txtMAISUU)
                     ' With no layout selected, the row is refused.
                     frm.cboLayout部門.SelectedIndex = -1
                     frm.btn登録.PerformClick()
                     frm.TabControl1.SelectedIndex = 0
                     ' Both JANs carry valid check digits, yet the master refuses both with the
                     ' same message, as an unknown and as a deleted product.
                     Type(frm, frm.txtJan, "4901234567924", frm.txtMAISUU)
                     frm.btn登録.PerformClick()
                     Type(frm, frm.txtJan, "4901234567917", frm.txtMAISUU)
                     frm.btn登録.PerformClick()
                     ' No refusal adds a row, and each one says exactly one message.
                     Assert.Equal(0, frm.dgvTAG.RowCount)
                     Assert.Equal({"バーコード先頭２桁コードが不正です" & vbCrLf & "バーコードの作成失敗。 処理を中止します。",
                                   "コードの値がゼロです" & vbCrLf & "バーコードの作成失敗。 処理を中止します。",
                                   "レイアウトの設定が不正です。 処理を中止します。",
                                   "商品マスターに存りません。処理を中止します。",
                                   "商品マスターに存りません。処理を中止します。"}, Said)
                 End Sub)
    End Sub

    <Fact>
    Sub List_QuantityTakesDigitsOnlyDeleteRemovesRowF6ClearsAll()
        OnScreen(Sub(frm)
                     Type(frm, frm.txtBUMON, "15", frm.txtMAISUU)
                     ' The same entry is added three times; duplicates are kept as separate rows.
                     frm.btn登録.PerformClick()
                     frm.btn登録.PerformClick()
                     frm.btn登録.PerformClick()
                     ' Column 6 is the copies cell, opened for editing so that its edit box gets
                     ' the key presses.
                     frm.dgvTAG.CurrentCell = frm.dgvTAG(6, 0)
                     frm.dgvTAG.BeginEdit(True)
                     Dim keyLetter As New KeyPressEventArgs("a"c), keyDigit As New KeyPressEventArgs("5"c)
                     Raise(frm.dgvTAG.EditingControl, "OnKeyPress", keyLetter)
                     Raise(frm.dgvTAG.EditingControl, "OnKeyPress", keyDigit)
                     ' The letter is swallowed and the digit passes.
                     Assert.True(keyLetter.Handled)
                     Assert.False(keyDigit.Handled)
                     frm.dgvTAG.EndEdit()
                     ' A click in column 7, the 削除 cell, removes only that row: 3 rows become 2.
                     Raise(frm.dgvTAG, "OnCellClick", New DataGridViewCellEventArgs(7, 1))
                     Assert.Equal(2, frm.dgvTAG.RowCount)
                     ' F6 empties the list without asking; Said stays empty, since no answer was
                     ' queued.
                     Press(frm, Keys.F6)
                     Assert.Equal(0, frm.dgvTAG.RowCount)
                 End Sub)
    End Sub

End Class
