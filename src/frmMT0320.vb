' Builds a list of label rows in dgvTAG and either prints each row through the label control or,
' when gblnASP is set, passes each row as a comma-separated line to AppendLabelDat. Load sets
' field defaults, decides gblnASP from the clsCommDB.dll version and gobjCommDB.gintSYS_TYPE, and
' builds the panels. Shown opens the database, fills the layout, printer and master lists, and
' loops until a registered staff code is accepted. Function keys act only while their matching
' button is visible, which PrintExecute relies on to lock out clearing and repeat runs. Staff
' checking and the master search dialog can call each other.
Imports MLMECONTROLLib
Imports clsLabelTag

Partial Public Class frmMT0320
    Inherits System.Windows.Forms.Form

#Region "コントロール項目定義"
#End Region

#Region "フォームクラス初期化処理"

    Public Sub New()
        MyBase.New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub
#End Region

#Region "フォームロード処理"
    Private Sub frmMT0320_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The layout and printer combo boxes get popup flat style only when the OS name contains
        ' one of these substrings after its first character.
        If My.Computer.Info.OSFullName.IndexOf("Vista") > 0 Or My.Computer.Info.OSFullName.IndexOf("2008") > 0 Or My.Computer.Info.OSFullName.IndexOf("7") > 0 Then
            Me.cboLayout割引.FlatStyle = FlatStyle.Popup
            Me.cboLayout顧客.FlatStyle = FlatStyle.Popup
            Me.cboLayout他.FlatStyle = FlatStyle.Popup
            Me.cboLayout担当.FlatStyle = FlatStyle.Popup
            Me.cboLayout値引.FlatStyle = FlatStyle.Popup
            Me.cboLayout部門.FlatStyle = FlatStyle.Popup
            Me.cboPrinter.FlatStyle = FlatStyle.Popup
        End If

        ' Codes start at "0", copies at "1", name labels blank, and the store comes from
        ' gintIni店舗; selecting tab index 5 means TabControl1 must have at least six tabs.
        With Me
            .txtBUMON.Text = "0"
            .txtPRICE.Text = "0"
            .txtMAISUU.Text = "1"
            .lblBUMON_NM.Text = ""
            .txtTanto.Text = "0"
            .lblTanto_NM.Text = ""
            .txt顧客.Text = "0"
            .lbl顧客_NM.Text = ""
            .txt割引率.Text = "0"
            .txt値引後金額.Text = "0"
            .txtTenpo.Text = gintIni店舗.ToString
            .lblTenpo_NM.Text = ""
            .txtJan.Text = "0"
            .TabControl1.SelectedIndex = 5
        End With

        '「Ver X.XX」をVersionLabelキャプションに表示
        gstrVER = "Ver " + MyBase.ProductVersion

        ' If fncStartMain fails, End stops the process at once, so FormClosed never writes
        ' settings back.
        If fncStartMain() = False Then End
        Dim objFv As FileVersionInfo = FileVersionInfo.GetVersionInfo(Application.StartupPath & "\" & "clsCommDB.dll")
        If Val(objFv.ProductVersion.Replace(".", "")) >= 2050 Then
            ' With system type 1 the form switches to data-creation mode: btn12 is widened by 10
            ' pixels and relabelled, and PrintExecute later hands off to CreateExecute.
            If gobjCommDB.gintSYS_TYPE = 1 Then
                gblnASP = True
                btn12.Width += 10
                btn12.Text = "データ作成"
            End If
        End If
        ' The panels are built only after gblnASP is settled.
        Call subInit_HeadPanel()
        Call Init_FuncPanel()
    End Sub
#End Region

    Private Sub frmMT0320_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Dim strMsg As String
        Dim strLayoutPath As String

        ' The default layout folder sits under the start path; in ASP mode it is replaced by the
        ' client drive share.
        strLayoutPath = Application.StartupPath & C_DIR_LABEL

        ' The header and wait message are drawn before fncInitDB, which runs on the UI thread and
        ' would otherwise leave the window blank.
        CntHP.mcntHP_Disp()
        lblMessage.Text = " 初期情報を取得中・・・  しばらくお待ち下さい"
        Me.Refresh()

        ' An empty string means success; any other text is shown and the process ends.
        strMsg = fncInitDB()
        If strMsg <> "" Then
            MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End
        End If

        If gblnASP = True Then
            strLayoutPath = "\\tsclient\c\MATE\Label"
            CheckClientDir("ご確認下さい")
        End If

        ' Only cboLayout部門 gets the layout file list, and the printer list is filtered by a
        ' driver-name string.
        SetLayoutFiles(strLayoutPath, cboLayout部門)
        SetPrinterDrivers("SATO", cboPrinter)

        subMF_Index_Get_Bumon(cboBUMON)
        subMF_Index_Get_Tanto(cboTanto)
        subMF_Index_Get_Tenpo(cboTenpo)

        SetJanParameta()

        ' The first check reads whatever header slot 8 already holds; slot 8 is then set from
        ' glngIni担当者, which subTANTO_OK updates on success.
        subTANTO_Get(False)
        CntHP.mcntHP_NAME(8) = glngIni担当者.ToString
        ' Each failed check opens the staff search, and cancelling it leaves slot 8 unchanged, so
        ' the loop repeats until a positive staff code is in place.
        Do While CLng(CntHP.mcntHP_NAME(8)) <= 0
            subTANTO_Get(False)
        Loop
        CntHP.mcntHP_Disp()

        ' Focus and the prompt differ by mode: layout choice first in ASP mode, printer choice
        ' otherwise.
        sub画面初期化(False)
        If gblnASP = True Then
            Me.ActiveControl = cboLayout部門
            lblMessage.Text = "作成するラベル種別のタブを選択して下さい"
        Else
            Me.ActiveControl = cboPrinter
            lblMessage.Text = "プリンターを選択して下さい"
        End If
        lblMessage.Refresh()

    End Sub

    Private Sub frmMT0320_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' btn12 is hidden only during a print run, which the window stays open for.
        If btn12.Visible = False Then e.Cancel = True
    End Sub

    Private Sub frmMT0320_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' Staff code, level (formatted as plain digits, e.g. 3 becomes "3") and the last CSV path
        ' are stored before 共通終了 runs and the shared connection is closed.
        gobjCommDB.Xml初期設定.Xml担当者 = glngIni担当者.ToString
        gobjCommDB.Xml初期設定.Xml担当Level = Format(gintIni担当Level, "0")
        gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast = gstrIniCSV_WRITE_PATHLast
        gobjCommDB.psb共通終了()
        gobjCommDB.mcnnMate.Close()

    End Sub

#Region "画面初期化処理"
    ''' <summary>
    ''' Each btnNN is paired with lblNN and both get the same visibility; btn04 is hidden in ASP
    ''' mode, and btn02, btn05, btn07 and btn11 are hidden, so their keys do nothing. Setting btn12
    ''' visible also re-allows closing.
    ''' </summary>
    Private Sub sub画面初期化(ByVal blnKeyInit As Boolean)
        With Me
            .btn01.Visible = True
            .btn02.Visible = False
            .btn03.Visible = True
            .btn04.Visible = (gblnASP = False)
            .btn05.Visible = False
            .btn06.Visible = True
            .btn07.Visible = False
            .btn09.Visible = True
            .btn11.Visible = False
            .btn12.Visible = True

            .lbl01.Visible = True
            .lbl02.Visible = False
            .lbl03.Visible = True
            .lbl04.Visible = (gblnASP = False)
            .lbl05.Visible = False
            .lbl06.Visible = True
            .lbl07.Visible = False
            .lbl09.Visible = True
            .lbl11.Visible = False
            .lbl12.Visible = True

        End With

    End Sub
#End Region

#Region "キープレス処理"
    ''' <summary>
    ''' Up moves focus backward except from cboLayout部門; mblnFlgUpKey is True only while that move
    ''' runs. Down is not handled on dgvTAG or btn登録, so the grid keeps its own row navigation.
    ''' </summary>
    Private Sub frmMT0320_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Is = Keys.Up
                If Me.ActiveControl Is cboLayout部門 Then
                Else
                    mblnFlgUpKey = True
                    Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                End If
                mblnFlgUpKey = False
            Case Is = Keys.Down
                If Me.ActiveControl Is dgvTAG Then
                ElseIf Me.ActiveControl Is btn登録 Then
                Else
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                End If
            ' Each key checks its button's Visible first; F4, F9 and F12 call the worker directly
            ' instead of the click handler, and F7 does nothing.
            Case Is = Keys.F1    'Newset
                If btn01.Visible = True Then Call btn01_Click(sender, Nothing)
            Case Is = Keys.F3    'All 商品
                If btn03.Visible = True Then Call btn03_Click(sender, Nothing)
            Case Is = Keys.F4    'Copy種別
                If btn04.Visible = True Then Call CallLayoutUtilty()
            Case Is = Keys.F5    '
                If btn05.Visible = True Then Call btn05_Click(sender, Nothing)
            Case Is = Keys.F6    'ソート
                If btn06.Visible = True Then Call btn06_Click(sender, Nothing)
            Case Is = Keys.F7    'PassWord
            Case Is = Keys.F9    'テストプリント
                If btn09.Visible = True Then Call PrintExecute(True)
            Case Is = Keys.F11    '
                If btn11.Visible = True Then Call btn11_Click(sender, Nothing)
            Case Is = Keys.F12    '登録
                If btn12.Visible = True Then Call PrintExecute(False)
        End Select
    End Sub
#End Region

#Region "ボタン押下処理"
    Private Sub btn01_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn01.Click
        'END
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only a flag is set; PrintExecute reads it after the current label has gone out, and its
    ''' DoEvents call lets this click be handled mid-run.
    ''' </summary>
    Private Sub btn03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn03.Click
        'All  処理中止
        mblnFlgCancel = True
        lblMessage.Text = ""
        ProgressBar1.Value = 0
        Me.Refresh()
    End Sub

    Private Sub btn04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn04.Click
        CallLayoutUtilty()
    End Sub

    Private Sub btn05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn05.Click

    End Sub

    Private Sub btn06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn06.Click
        ' Removes every row, so the next print or data run has nothing to process.
        If dgvTAG.Rows.Count > 0 Then
            dgvTAG.Rows.Clear()
        End If
    End Sub

    Private Sub btn07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn07.Click
        'HELP
        frmManual.ShowDialog()
    End Sub

    Private Sub btn09_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn09.Click
        PrintExecute(True)
    End Sub

    Private Sub btn11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn11.Click

    End Sub

    Private Sub btn12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn12.Click
        PrintExecute(False)
    End Sub
#End Region

#Region "担当者マスター取得処理"
    ' 機能      : 目的の担当者が登録されているかチェックを行う
    Private Sub subTANTO_Get(ByVal blnCheck As Boolean)

        ' Validates the staff code in header slot 8 for company gintIni会社. With blnCheck True and
        ' a nonzero password on record, the password dialog must match before subTANTO_OK accepts
        ' it. An unknown code or wrong password opens the staff search, whose choice calls back
        ' into this method with blnCheck True.
        Dim lngCD As Long
        Dim blnCheckOK As Boolean

        ' Starts True and only subTANTO_OK clears it, so after the call it tells whether the most
        ' recent check accepted a code.
        mblnERR_On = True
        ' mblnChk_Cancel is True while the search dialog is open, so a check triggered then is
        ' skipped; it is reset at the end of every call.
        If mblnChk_Cancel = False Then

            lngCD = CLng(CntHP.mcntHP_NAME(8))

            gobjTanto.mintKAISYA = gintIni会社
            gobjTanto.mlngCD = lngCD

            blnCheckOK = gobjTanto.fncTANTO_Check()
            If blnCheckOK = True Then
                If blnCheck = False Then
                    Call subTANTO_OK(lngCD)
                Else
                    If gobjTanto.mintPassWord = 0 Then
                        Call subTANTO_OK(lngCD)
                    Else
                        gobjPassWord.ShowDialog()
                        If gobjTanto.mintPassWord = gobjPassWord.mintPassWord Then
                            Call subTANTO_OK(lngCD)
                        Else
                            Dim strErrMsg As String
                            strErrMsg = "パスワードが違います。担当者入力できません"
                            MessageBox.Show(strErrMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            mblnERR_On = True    'チェックエラーあり
                            Call fnc検索ByMasterGet(-14, Nothing)
                        End If
                    End If
                End If
            Else
                CntHP.mcntHP_NAME(9) = "担当者未登録"
                mblnERR_On = True    'チェックエラーあり
                Call fnc検索ByMasterGet(-14, Nothing)
            End If

        End If

        CntHP.mcntHP_Disp()

        mblnChk_Cancel = False
    End Sub

    Private Sub subTANTO_OK(ByVal lngTANTO As Long)
        ' The code is shown zero-padded to five digits, e.g. 42 becomes "00042", and becomes the
        ' saved default staff and level.
        CntHP.mcntHP_NAME(8) = Format(lngTANTO, "00000")
        CntHP.mcntHP_NAME(9) = gobjTanto.mstrTANTO_Name
        glngIni担当者 = lngTANTO
        gintIni担当Level = gobjTanto.mintLevel

        mblnERR_On = False    'チェックエラーなし
    End Sub

#End Region

#Region "マスター検索"
    Private Function fnc検索ByMasterGet(ByVal intMaster As Integer, Optional ByVal lblNM As Label = Nothing) As Long
        ' Stays -1 unless the dialog reports a choice, so -1 means nothing was chosen.
        Dim lngSEARCHED As Long = -1

        ' gFrmMs_Get is shared, so both search conditions are cleared on each call before this
        ' master's settings are applied.
        With gFrmMs_Get
            .mblnInCond1_Flag = False
            .mstrInCond1_Name = ""
            .mlngInCond1_From = 0
            .mlngInCond1_To = 0
            .mblnInCond2_Flag = False
            .mstrInCond2_Name = ""
            .mlngInCond2_From = 0
            .mlngInCond2_To = 0

            ' A negative argument picks the same master as its absolute value but changes what
            ' happens after a choice: -14 opens master 14 and re-runs the staff check.
            If intMaster < 0 Then
                .mintInMaster = intMaster * -1
            Else
                .mintInMaster = intMaster
            End If
            .mintInKaisya = gintIni会社

            ' Masters 3, 5, 8 and 31 get a first range condition, e.g. department 0 to 9999; any
            ' other master opens with no condition.
            Select Case .mintInMaster
                Case 3
                    .mblnInCond1_Flag = True
                    .mstrInCond1_Name = "店舗:"
                    .mlngInCond1_From = 0
                    .mlngInCond1_To = 999
                Case 5
                    .mblnInCond1_Flag = True
                    .mstrInCond1_Name = "部門:"
                    .mlngInCond1_From = 0
                    .mlngInCond1_To = 9999
                Case 8
                    .mblnInCond1_Flag = True
                    .mstrInCond1_Name = "ブランド:"
                    .mlngInCond1_From = 1
                    .mlngInCond1_To = 999999
                Case 31
                    .mblnInCond1_Flag = True
                    .mstrInCond1_Name = "仕入事業部:"
                    .mlngInCond1_From = 1
                    .mlngInCond1_To = 999999
            End Select

            ' The dialog is made taller when conditions are shown: 500 for one and 525 for two.
            If .mblnInCond1_Flag Then
                .Height = 500
                If .mblnInCond2_Flag Then .Height = 525
            End If

        End With

        ' Set only while the dialog is open so that staff checks triggered by focus changes are
        ' skipped.
        mblnChk_Cancel = True
        gFrmMs_Get.ShowDialog()
        mblnChk_Cancel = False

        With gFrmMs_Get
            If .mblnOutFlag = True Then

                ' For -14 the chosen code goes into slot 8 and is checked with password prompting;
                ' master 5 keeps focus, and any other moves focus to the next control.
                Select Case intMaster
                    Case -14
                        CntHP.mcntHP_NAME(8) = .mlngOutCD.ToString
                        subTANTO_Get(True)
                    Case 5
                    Case Else
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                End Select
                lngSEARCHED = .mlngOutCD
                If lblNM IsNot Nothing Then
                    lblNM.Text = .mstrOutNM.TrimEnd
                End If
            End If
        End With

        Return lngSEARCHED
    End Function
#End Region

#Region "プリント制御"
    Public Sub PrintExecute(Optional ByVal blnTestPrint As Boolean = False)
        Dim lngRet As Integer
        Dim i As Integer
        Dim strMsg As String = ""
        Dim intPortNo As Integer = 1
        Dim strLayoutPath As String = Application.StartupPath & C_DIR_LABEL & "\"
        Dim blnManual As Boolean = False

        Dim objItem As clsLabelTag.typeSATO.Item
        Dim objLabel As clsLabelTag.typeSATO

        If gblnASP = True Then
            CreateExecute()
            Exit Sub
        End If

        ' CheckPrint can stop the run before any button is locked.
        If CheckPrint(blnManual, blnTestPrint) = False Then Exit Sub

        ' Clear, test print and print are hidden during the run, so their keys, which check
        ' Visible, cannot empty its list or start a second run; while btn12 is hidden, no row is
        ' removed and the window stays open.
        btn06.Visible = False
        lbl06.Visible = False
        btn09.Visible = False
        lbl09.Visible = False
        btn12.Visible = False
        lbl12.Visible = False

        Me.Cursor = Cursors.WaitCursor
        lblMessage.Text = " タグ発行中・・・"

        With ProgressBar1
            ' The bar's maximum is the row count, and it steps once per label that reaches the
            ' printer.
            .Maximum = dgvTAG.RowCount
            .Value = 0
            .Refresh()
        End With

        mblnFlgCancel = False

        For i = 0 To dgvTAG.RowCount - 1

            ' objItem is a structure reused across rows, so its name fields are cleared each time;
            ' non-商品 rows supply only CODE, NM, PRICE and JAN.
            objItem.strNM = ""
            objItem.strBUMON_NM = ""
            objItem.strSIIRE_NM = ""
            objItem.strMAKER_NM = ""
            objItem.strCOLOR_NM = ""
            objItem.strSIZE_NM = ""
            objItem.strHINBAN = ""

            objItem.intBUMON = dgvTAG.Rows(i).Cells("CODE").Value
            objItem.strBUMON_NM = dgvTAG.Rows(i).Cells("NM").Value.ToString
            objItem.decUKINS = dgvTAG.Rows(i).Cells("PRICE").Value
            objItem.lngJAN = dgvTAG.Rows(i).Cells("JAN").Value

            ' Product rows also supply store, supplier, maker, prices, part number, colour and
            ' size, and their BUMON cell replaces the department taken from CODE.
            If dgvTAG.Rows(i).Cells("TENDER").Value.ToString = "商品" Then
                objItem.intTENPO = dgvTAG.Rows(i).Cells("TENPO").Value
                objItem.intBUMON = dgvTAG.Rows(i).Cells("BUMON").Value
                objItem.intSIIRE = dgvTAG.Rows(i).Cells("SIIRE").Value
                objItem.intMAKER = dgvTAG.Rows(i).Cells("MAKER").Value

                objItem.strNM = dgvTAG.Rows(i).Cells("NM").Value.ToString
                objItem.strBUMON_NM = dgvTAG.Rows(i).Cells("BUMON_NM").Value.ToString
                objItem.strSIIRE_NM = dgvTAG.Rows(i).Cells("SIIRE_NM").Value.ToString
                objItem.strMAKER_NM = dgvTAG.Rows(i).Cells("MAKER_NM").Value.ToString

                objItem.decTEIKA = dgvTAG.Rows(i).Cells("TEIKA").Value
                objItem.decUKIN = dgvTAG.Rows(i).Cells("UKIN").Value
                objItem.decDKINS = dgvTAG.Rows(i).Cells("DKINS").Value
                objItem.decDKIN = dgvTAG.Rows(i).Cells("DKIN").Value

                objItem.strHINBAN = dgvTAG.Rows(i).Cells("HINBAN").Value.ToString
                objItem.strCOLOR_NM = dgvTAG.Rows(i).Cells("COLOR_NM").Value.ToString
                objItem.strSIZE_NM = dgvTAG.Rows(i).Cells("SIZE_NM").Value.ToString
                objItem.intCOLONO = dgvTAG.Rows(i).Cells("COLONO").Value

            End If

            ' A test print uses one copy and, through the exit after the first label, only the
            ' first row.
            If blnTestPrint = True Then
                objItem.intMAISUU = 1
            Else
                objItem.intMAISUU = dgvTAG.Rows(i).Cells("MAISUU").Value
            End If

            ' Each row may use its own layout file, the LAYOUT cell joined to the layout folder;
            ' MultiCut is 1 when chkCut is checked, else 0.
            With MLmeControl1
                .LayoutFile = strLayoutPath & dgvTAG.Rows(i).Cells("LAYOUT").Value.ToString
                .Protocol = Protocols.Japanese
                .Setting = "DRV:" & cboPrinter.SelectedItem.ToString
                .OutCut = OutCuts.Cutting
                .MultiCut = IIf(chkCut.Checked, 1, 0)
                .Offset = "S,S"

            End With

            objLabel = New clsLabelTag.typeSATO(MLmeControl1)

            ' A nonzero result shows a message and skips just that row; the loop goes on with the
            ' next one.
            lngRet = objLabel.SetItemData(objItem)

            If lngRet <> 0 Then
                strMsg = objItem.lngJAN2.ToString & " " _
                        & "レイアウトの作成に失敗しました。" & lngRet.ToString
                MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                objLabel = Nothing
                Continue For
            End If

            ' The port is opened and closed once per label; an open failure ends the whole run.
            lngRet = MLmeControl1.OpenPort(intPortNo)

            If lngRet <> 0 Then
                strMsg = "プリンター オープンエラー。" & lngRet.ToString
                MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit For
            End If

            lngRet = MLmeControl1.Output()

            ' If the printer reports an error for a label, all remaining rows are abandoned.
            If lngRet <> 0 Then
                MLmeControl1.ClosePort()
                strMsg = "プリンター 出力エラー。" & lngRet.ToString
                MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit For
            End If

            With ProgressBar1
                .Value += 1
                .Refresh()
            End With

            ' Lets pending clicks, such as the stop button, run before the cancel flag is read
            ' below.
            My.Application.DoEvents()

            MLmeControl1.ClosePort()

            objLabel = Nothing

            If mblnFlgCancel = True Then Exit For
            If blnTestPrint = True Then Exit For

            ' Waits 200 ms between labels.
            Call System.Threading.Thread.Sleep(200)

        Next

        lblMessage.Text = ""
        lblMessage.Refresh()

        ' They are restored even after the loop ends early.
        btn06.Visible = True
        lbl06.Visible = True
        btn09.Visible = True
        lbl09.Visible = True
        btn12.Visible = True
        lbl12.Visible = True
        Me.Cursor = Cursors.Default

    End Sub

    Public Sub CreateExecute(Optional ByVal blnTestPrint As Boolean = False)
        Dim i As Integer

        ' Unlike PrintExecute, no buttons are hidden here, so keys stay active during the run.
        If CheckPrint(False, blnTestPrint) = False Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        lblMessage.Text = " データ作成中・・・"

        With ProgressBar1
            .Maximum = dgvTAG.RowCount
            .Value = 0
            .Refresh()
        End With

        ' One line per row: its cells in column order, separated by commas.
        For i = 0 To dgvTAG.RowCount - 1
            ' Convert.ToString turns a Nothing cell value into an empty field, so each line has
            ' one field per grid column; a return of -1 stops the loop after earlier rows have
            ' already been passed on.
            If AppendLabelDat(String.Join(",", dgvTAG.Rows(i).Cells.Cast(Of DataGridViewCell).Select(Function(c) Convert.ToString(c.Value)))) = -1 Then
                MessageBox.Show("データファイルに書き込めませんでした。 処理を中止します。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit For
            End If

            With ProgressBar1
                .Value += 1
                .Refresh()
            End With
        Next

        ' The message, cursor and progress value are left as set by the loop, so an early stop
        ' shows how many rows were written.
        lblMessage.Text = ""
        lblMessage.Refresh()
        Me.Cursor = Cursors.Default

    End Sub

#End Region
End Class
