' Builds the rows of the tag grid dgvTAG and handles the input controls that feed them. The code
' boxes for 部門, 担当者 and 顧客 look up and show a name when validated, and the Home key or a
' double-click opens a search. The JAN box also has an End-key handler. The combo boxes copy the
' selected code and name into the matching text box and label. While a dgvTAG cell is being
' edited, the shared field TextEditCtrl holds the editing control with digit-only handlers
' attached, and CellEndEdit detaches them again. AddMakeInfo uses the selected tab of TabControl1
' to build a JAN and a layout name, checks them, looks up the product master for tab 0 only, and
' appends one 23-value row to dgvTAG.
Option Strict Off
Option Explicit On

Imports System.Data.OracleClient

Partial Public Class frmMT0320
    Inherits System.Windows.Forms.Form

    '/* 処理概要 *******************************************************/
    'バーコードタグ作成
    '/* 履歴 **********************************************************/
    '/* 備考 **********************************************************/

    '/**/#Region "コントロールイベント"
    '----------------------------------------------------------------------
    ' 部門コード
    '----------------------------------------------------------------------
    Private Sub txtBUMON_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBUMON.Validated
        ' A code of zero or below clears the name instead of looking it up in gdtbBUMON.
        If 0 < fncCheck_CInt(txtBUMON.Text) Then
            lblBUMON_NM.Text = fncGetNM_MyTable(gdtbBUMON, fncCheck_CInt(txtBUMON.Text))
        Else
            lblBUMON_NM.Text = ""
        End If
        ' Refresh repaints the label at once rather than waiting for the next paint cycle.
        lblBUMON_NM.Refresh()
    End Sub


    '----------------------------------------------------------------------
    ' 担当者コード
    '----------------------------------------------------------------------
    Private Sub txtTanto_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTanto.KeyDown

        ' The Home key runs the same search as a double-click, except that a cancelled search does
        ' not move focus back to txtTanto.
        If e.KeyCode = Keys.Home Then
            Dim intMaster As Integer = 14
            Dim lngGetCode As Long

            lngGetCode = fnc検索ByMasterGet(intMaster, lblTanto_NM)
            ' Any result above -1 counts as a chosen code, so a code of 0 is accepted here.
            If -1 < lngGetCode Then
                txtTanto.Text = lngGetCode.ToString
                Me.ActiveControl = txtMAISUU
            Else
                ' When no code is chosen, the label is reloaded from gdtbTANTO for whatever code
                ' is already typed in the box.
                lblTanto_NM.Text = fncGetNM_MyTable(gdtbTANTO, fncCheck_CInt(txtTanto.Text))
            End If
            lblTanto_NM.Refresh()
        End If

    End Sub

    Private Sub txtTanto_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTanto.DoubleClick
        Dim intMaster As Integer = 14
        Dim lngGetCode As Long

        lngGetCode = fnc検索ByMasterGet(intMaster, lblTanto_NM)
        If -1 < lngGetCode Then
            txtTanto.Text = lngGetCode.ToString
            Me.ActiveControl = txtMAISUU
        Else
            lblTanto_NM.Text = fncGetNM_MyTable(gdtbTANTO, fncCheck_CInt(txtTanto.Text))
            ' Unlike the Home-key path, a cancelled double-click search returns focus to txtTanto.
            txtTanto.Focus()
        End If
        lblTanto_NM.Refresh()
    End Sub

    Private Sub txtTanto_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTanto.Validated

        ' Uses the same positive-code rule as txtBUMON_Validated, so 0 or a negative value clears
        ' the name.
        If 0 < fncCheck_CInt(txtTanto.Text) Then
            lblTanto_NM.Text = fncGetNM_MyTable(gdtbTANTO, fncCheck_CInt(txtTanto.Text))
        Else
            lblTanto_NM.Text = ""
        End If

        lblTanto_NM.Refresh()
    End Sub

    '----------------------------------------------------------------------
    ' お客様コード
    '----------------------------------------------------------------------
    Private Sub txt顧客_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txt顧客.KeyDown
        If e.KeyCode = Keys.Home Then
            Dim lngGetCode As Long
            Dim intMaster As Integer = 22
            lngGetCode = fnc検索ByMasterGet(intMaster, lbl顧客_NM)
            ' There is no Else branch, so the customer label is left unchanged when no code is
            ' chosen.
            If -1 < lngGetCode Then
                txt顧客.Text = lngGetCode.ToString
                Me.ActiveControl = txtMAISUU
            End If
        End If

    End Sub

    Private Sub txt顧客_DoubleClick(sender As Object, e As System.EventArgs) Handles txt顧客.DoubleClick

        Dim lngGetCode As Long
        Dim intMaster As Integer = 22
        lngGetCode = fnc検索ByMasterGet(intMaster, lbl顧客_NM)
        If -1 < lngGetCode Then
            txt顧客.Text = lngGetCode.ToString
            Me.ActiveControl = txtMAISUU
        End If
    End Sub

    Private Sub txt顧客_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt顧客.Validated
        Dim blnRtn As Boolean
        Dim lngKokyaku As Long

        ' Val reads only the leading number, so "123abc" becomes 123 and "00123" is written back
        ' as "123".
        lngKokyaku = Val(txt顧客.Text)
        ' The company must be set on the shared gobjKmf before fncGetByCCD, because the lookup
        ' uses that field.
        gobjKmf.mintKaisya = gintIni会社
        blnRtn = gobjKmf.fncGetByCCD(lngKokyaku)
        If blnRtn = True Then
            txt顧客.Text = lngKokyaku.ToString
            ' The name is read from the first element of mudtKMF after a successful lookup.
            lbl顧客_NM.Text = gobjKmf.mudtKMF(0).mstrNM
        Else
            ' A code of 0, from an empty or non-numeric box, clears the label quietly; any other
            ' code that is not found shows the 未登録 message.
            If lngKokyaku = 0 Then
                lbl顧客_NM.Text = ""
            Else
                lbl顧客_NM.Text = "得意先コード 未登録"
            End If
        End If

    End Sub

    '----------------------------------------------------------------------
    ' JAN
    '----------------------------------------------------------------------
    Private Sub txtJan_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtJan.KeyDown
        If e.KeyCode = Keys.Home Then
            Dim lngGetCode As Long
            lngGetCode = ShowJanList()
            ' Only a positive result from ShowJanList is accepted, whereas the master searches
            ' above also accept 0.
            If 0 < lngGetCode Then
                txtJan.Text = lngGetCode.ToString
                Me.ActiveControl = txtMAISUU
            End If
        ElseIf e.KeyCode = Keys.End Then
            ' The End key passes the typed value to gobjJan and replaces the box with mlngOutJAN
            ' only when fncＪＡＮ_Chk_Add returns True.
            gobjJan.mlngInJAN = Val(txtJan.Text)
            If gobjJan.fncＪＡＮ_Chk_Add() = True Then
                txtJan.Text = gobjJan.mlngOutJAN.ToString
            End If
        End If
    End Sub
    Private Sub txtJan_DoubleClick(sender As Object, e As System.EventArgs) Handles txtJan.DoubleClick
        Dim lngGetCode As Long
        lngGetCode = ShowJanList()
        If 0 < lngGetCode Then
            txtJan.Text = lngGetCode.ToString
            Me.ActiveControl = txtMAISUU
        End If
    End Sub

    Private Sub txtJan_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJan.Validated
    End Sub

    '/**/#End Region

    '/**/#Region "コンボボックス処理"
    '========================================================================================
    '　部門コード
    '========================================================================================
    Private Sub cboBUMON_DropDown(sender As Object, e As System.EventArgs) Handles cboBUMON.DropDown
        ' The combo is widened by the label's width while its list is open, and DropDownClosed
        ' subtracts the same width; the two handlers must stay paired or the width drifts with
        ' every open.
        cboBUMON.Width = cboBUMON.Width + lblBUMON_NM.Width
    End Sub
    Private Sub cboBUMON_DropDownClosed(sender As Object, e As System.EventArgs) Handles cboBUMON.DropDownClosed
        cboBUMON.Width = cboBUMON.Width - lblBUMON_NM.Width

        txtPRICE.Focus()
    End Sub
    Private Sub cboBUMON_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cboBUMON.SelectionChangeCommitted
        ' SelectedIndex is used directly as a row index into gdtbBUMON, so the combo items must be
        ' in the same order as the table rows, which need CD and NM columns.
        txtBUMON.Text = gdtbBUMON.Rows(cboBUMON.SelectedIndex).Item("CD").ToString
        lblBUMON_NM.Text = gdtbBUMON.Rows(cboBUMON.SelectedIndex).Item("NM").ToString
        txtPRICE.Focus()
    End Sub
    '========================================================================================
    '　担当者コード
    '========================================================================================
    Private Sub cboTanto_DropDown(sender As Object, e As System.EventArgs) Handles cboTanto.DropDown
        cboTanto.Width = cboTanto.Width + lblTanto_NM.Width
    End Sub
    Private Sub cboTanto_DropDownClosed(sender As Object, e As System.EventArgs) Handles cboTanto.DropDownClosed
        cboTanto.Width = cboTanto.Width - lblTanto_NM.Width

        txtMAISUU.Focus()
    End Sub
    Private Sub cboTanto_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cboTanto.SelectionChangeCommitted
        ' Uses the same index-to-row mapping as the 部門 combo, but against gdtbTANTO.
        txtTanto.Text = gdtbTANTO.Rows(cboTanto.SelectedIndex).Item("CD").ToString
        lblTanto_NM.Text = gdtbTANTO.Rows(cboTanto.SelectedIndex).Item("NM").ToString
        txtMAISUU.Focus()
    End Sub
    '========================================================================================
    '　店舗コード
    '========================================================================================
    Private Sub cboTenpo_DropDown(sender As Object, e As System.EventArgs) Handles cboTenpo.DropDown
        cboTenpo.Width = cboTenpo.Width + lblTenpo_NM.Width
    End Sub
    Private Sub cboTenpo_DropDownClosed(sender As Object, e As System.EventArgs) Handles cboTenpo.DropDownClosed
        cboTenpo.Width = cboTenpo.Width - lblTenpo_NM.Width
        txtJan.Focus()
    End Sub
    Private Sub cboTenpo_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cboTenpo.SelectionChangeCommitted
        txtTenpo.Text = gdtbTENPO.Rows(cboTenpo.SelectedIndex).Item("CD").ToString
        lblTenpo_NM.Text = gdtbTENPO.Rows(cboTenpo.SelectedIndex).Item("NM").ToString
        ' After a committed selection, focus goes back to txtTenpo, while closing the list moves
        ' it to txtJan.
        txtTenpo.Focus()
    End Sub

    '/**/#End Region

    Private Sub dgvTAG_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvTAG.EditingControlShowing
        ' Handlers are added each time editing starts and removed in CellEndEdit; without that
        ' pairing they would pile up on the editing control the grid reuses.
        TextEditCtrl = CType(e.Control, DataGridViewTextBoxEditingControl)
        AddHandler TextEditCtrl.KeyPress, AddressOf TextEditCtrl_KeyPress
        AddHandler TextEditCtrl.TextChanged, AddressOf TextEditCtrl_TextChanged
    End Sub

    Private Sub TextEditCtrl_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        ' Only the digits 0 to 9, Enter and Backspace get through; any other key, such as "-" or
        ' ".", is marked Handled and dropped.
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case ChrW(Keys.Enter), ChrW(Keys.Back)
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub TextEditCtrl_TextChanged(sender As Object, e As EventArgs)
        ' An emptied cell becomes "0" with the text selected, so the next digit replaces it:
        ' deleting "5" shows "0", and typing 7 then gives "7".
        If TextEditCtrl.Text = "" Then
            TextEditCtrl.Text = "0"
            TextEditCtrl.SelectAll()
        End If
    End Sub

    Private Sub dgvTAG_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgvTAG.CellEndEdit
        ' RemoveHandler must name the same methods that EditingControlShowing added.
        RemoveHandler TextEditCtrl.KeyPress, AddressOf TextEditCtrl_KeyPress
        RemoveHandler TextEditCtrl.TextChanged, AddressOf TextEditCtrl_TextChanged
    End Sub
    Private Sub dgvTAG_CellBeginEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgvTAG.CellBeginEdit
        ' A header row (-1) returns before any message is shown.
        Dim intColumn As Integer = e.ColumnIndex
        Dim intGyo As Integer = e.RowIndex

        If intGyo < 0 Then Exit Sub
        ' Only columns 1 and 10 set a message; edits in other columns leave the previous message
        ' in place.
        Select Case intColumn
            Case 1
                lblMessage.Text = "発行枚数を確認、入力して下さい"
            Case 10
                lblMessage.Text = "強制的に印刷完了とします。（次回から抽出されません）"
        End Select

        lblMessage.Refresh()
    End Sub

    Private Sub dgvTAG_CellMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvTAG.CellMouseClick
    End Sub

    Private Sub dgvTAG_CurrentCellDirtyStateChanged(sender As Object, e As System.EventArgs) Handles dgvTAG.CurrentCellDirtyStateChanged
        ' A change in column 10 is committed as soon as it is made, rather than when the cell is
        ' left.
        If dgvTAG.CurrentCellAddress.X = 10 AndAlso _
            dgvTAG.IsCurrentCellDirty Then
            dgvTAG.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub dgvTAG_SelectionChanged(sender As Object, e As EventArgs) Handles dgvTAG.SelectionChanged

    End Sub

    Private Sub dgvTAG_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvTAG.CellClick
        Dim intRowIdx As Integer

        If 0 < dgvTAG.RowCount AndAlso btn12.Visible Then
            ' A click on column 7 removes that row at once, with no confirmation. Header clicks
            ' (RowIndex -1) are ignored, and so are clicks during a print run, which hides btn12.
            If e.ColumnIndex = 7 AndAlso 0 <= e.RowIndex Then
                intRowIdx = e.RowIndex
                dgvTAG.Rows.RemoveAt(intRowIdx)
            End If
        End If
    End Sub

    Private Function AddMakeInfo() As Boolean
        ' The array has 23 elements, indexes 0 to 22, placed by position into the dgvTAG columns;
        ' indexes 8 to 22 are filled only for tab 0 and stay Nothing for the other tabs.
        Dim strDATA(22) As Object
        Dim lngVal As Long
        Dim decVal As Decimal
        Dim lngJan As Long
        Dim strNM As String
        Dim strLayout名 As String
        Dim strErrMsg As String


        lngVal = 0
        decVal = 0
        lngJan = 0
        strLayout名 = ""
        strNM = ""
        strErrMsg = ""

        '２桁レイアウト＆JAN作成
        Select Case TabControl1.SelectedIndex
            ' Each tab sets the layout name, the code value and the JAN; tab 0 passes the fixed
            ' prefix "他" with the value of txtJan.
            Case 0
                '----- 他 -------------------------------------------------------------------------
                strLayout名 = cboLayout他.Text
                lngVal = Val(txtJan.Text)
                lngJan = MakeJAN("他", lngVal)
                '----------------------------------------------------------------------------------
            Case 1
                '----- 値引き -------------------------------------------------------------------------
                strLayout名 = cboLayout値引.Text
                lngVal = fncCheck_CInt(txt値引後金額.Text)
                lngJan = MakeJAN(txtJAN2桁_値引.Text, lngVal)
                ' On tab 1 the discounted amount also goes into the amount column; tab 2 leaves
                ' decVal at 0.
                decVal = lngVal
                '----------------------------------------------------------------------------------
            Case 2
                '----- 割引き -----------------------------------------------------------------
                strLayout名 = cboLayout割引.Text
                lngVal = fncCheck_CInt(txt割引率.Text)
                lngJan = MakeJAN(txtJAN2桁_割引.Text, lngVal)
                '------------------------------------------------------------------------------
            Case 3
                '----- お客様 ------------------------------------------------------------------
                strLayout名 = cboLayout顧客.Text
                lngVal = fncCheck_CInt(txt顧客.Text)
                strNM = lbl顧客_NM.Text
                lngJan = MakeJAN(txtJAN2桁_顧客.Text, lngVal)
                '------------------------------------------------------------------------------
            Case 4
                '----- 担当者 ------------------------------------------------------------------
                strLayout名 = cboLayout担当.Text
                lngVal = fncCheck_CInt(txtTanto.Text)
                strNM = lblTanto_NM.Text
                lngJan = MakeJAN(txtJAN2桁_担当者.Text, lngVal)
                '------------------------------------------------------------------------------
            Case 5
                '----- 部門１ ------------------------------------------------------------------
                strLayout名 = cboLayout部門.Text
                lngVal = fncCheck_CInt(txtBUMON.Text)
                strNM = lblBUMON_NM.Text
                decVal = fncCheck_CDec(txtPRICE.Text)
                ' The 部門 tab is the only one whose JAN builder also gets the price.
                lngJan = MakeJanBumon(txtJAN2桁_部門1.Text, lngVal, decVal)
                '------------------------------------------------------------------------------
        End Select
        ' A negative JAN means building failed. -2 and -3 get a specific first line, and any other
        ' negative gets only the general line; for example, -3 shows its zero-value line and then
        ' the abort line.
        If lngJan < 0 Then
            If lngJan = -2 Then
                strErrMsg = "バーコード先頭２桁コードが不正です" & vbCrLf
            End If
            If lngJan = -3 Then
                strErrMsg = "コードの値がゼロです" & vbCrLf
            End If
            strErrMsg = strErrMsg & "バーコードの作成失敗。 処理を中止します。"
            MessageBox.Show(strErrMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        ' The layout is checked only after the JAN, so a bad prefix is reported first. A tab index
        ' above 5 leaves the JAN at 0 and the layout empty, so it stops here.
        If Trim(strLayout名) = "" Then
            strErrMsg = "レイアウトの設定が不正です。 処理を中止します。"
            MessageBox.Show(strErrMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        If TabControl1.SelectedIndex = 0 Then
            ' ReDim leaves exactly one element, so the lookup key is set on a fresh record.
            ReDim gobjSYOHN.mudtSYOHN(0)
            With gobjSYOHN
                .mudtSYOHN(0).mintKAISYA = gintIni会社
                .mudtSYOHN(0).mintTENPO = fncCheck_CInt(txtTenpo.Text)
                .mudtSYOHN(0).mlngCD = lngJan
                ' The product must be found and have mintDELDATE equal to 0, or the row is
                ' rejected.
                If gobjSYOHN.fnc商品_get = True AndAlso gobjSYOHN.mudtSYOHN(0).mintDELDATE = 0 Then
                    With gobjSYOHN
                        ' For products the value column is reset to 0, while the amount and name
                        ' come from the master record; the built JAN still fills column 5.
                        lngVal = 0
                        decVal = .mudtSYOHN(0).mdecUKINS
                        strNM = .mudtSYOHN(0).mstrNM
                        strDATA(8) = txtTenpo.Text
                        strDATA(9) = .mudtSYOHN(0).mintBUMON
                        strDATA(10) = .mudtSYOHN(0).mintSIIRE
                        strDATA(11) = .mudtSYOHN(0).mintMAKER
                        strDATA(12) = .mudtSYOHN(0).mdecTEIKA
                        strDATA(13) = .mudtSYOHN(0).mdecUKIN
                        strDATA(14) = .mudtSYOHN(0).mdecDKIN
                        strDATA(15) = .mudtSYOHN(0).mdecDKINS

                        strDATA(16) = fncGetNM_MyTable(gdtbBUMON, .mudtSYOHN(0).mintBUMON)
                        ' C_NM_NG returned by the name lookup is stored as an empty string
                        ' instead.
                        If strDATA(16).ToString = C_NM_NG Then strDATA(16) = ""

                        gobjSiire.mintKAISYA = gintIni会社
                        gobjSiire.mintCD = .mudtSYOHN(0).mintSIIRE
                        ' If the supplier or maker check fails, only that name is left blank; the
                        ' row is still added.
                        If gobjSiire.fncSIIRE_Check = True Then
                            strDATA(17) = gobjSiire.mstrSIIRE_Name
                        Else
                            strDATA(17) = ""
                        End If

                        gobjMaker.mintKaisya = gintIni会社
                        gobjMaker.mintCd = .mudtSYOHN(0).mintMAKER
                        If gobjMaker.fncMaker_Check = True Then
                            strDATA(18) = gobjMaker.mstrMaker_Name
                        Else
                            strDATA(18) = ""
                        End If
                        strDATA(19) = .mudtSYOHN(0).mstrHINBAN
                        strDATA(20) = .mudtSYOHN(0).mstrCOLOR
                        strDATA(21) = .mudtSYOHN(0).mstrSSIZE
                        strDATA(22) = .mudtSYOHN(0).mintCOLONO

                    End With
                Else
                    strErrMsg = "商品マスターに存りません。処理を中止します。"
                    MessageBox.Show(strErrMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            End With
        End If

        ' Indexes 0 to 7 are filled on every tab: the tab caption, layout, value, name, amount,
        ' JAN, count and a flag that starts as False.
        strDATA(0) = TabControl1.SelectedTab.Text
        strDATA(1) = strLayout名
        strDATA(2) = lngVal
        strDATA(3) = strNM
        strDATA(4) = decVal
        strDATA(5) = lngJan
        ' The count from txtMAISUU goes through fncCheck_CInt, like the other numeric inputs.
        strDATA(6) = fncCheck_CInt(txtMAISUU.Text)
        strDATA(7) = False
        ' Rows.Add takes the values by column position, so the dgvTAG column order must match the
        ' array indexes.
        dgvTAG.Rows.Add(strDATA)
        Return True

    End Function
End Class
