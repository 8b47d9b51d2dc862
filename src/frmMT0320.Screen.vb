' Screen-side helpers of the tag-issuing form. They fill the printer and layout combo boxes and
' load each category's two-digit JAN prefix and default layout from gobjSName lookups. They chain
' Enter-key and selection events so focus runs from printer to layout combo to code textbox to
' quantity to the register button, and they check the preconditions for printing. The selected
' TabControl1 index decides which layout/input pair is active, from 0 (cboLayout他/txtJan) to 5
' (cboLayout部門/txtBUMON). SetLayoutFiles must fill the combos before SetJanParameta runs, because
' saved layouts can only be selected among items already listed. State passes through module-level
' globals such as gblnASP, gintSyohnTenpoLock and the gdecLayOut values.
Option Strict Off
Option Explicit On
Imports System.IO
Imports MT0320.modMT0320MF_Get

Partial Public Class frmMT0320
    Inherits System.Windows.Forms.Form

#Region "共通関数"

    '----------------------------------------------------------------------
    '機能：共通の関数
    '----------------------------------------------------------------------

    ''' <summary>
    '''　タグ一覧を発行 共通处理
    ''' </summary>
    Private Function AppendLabelDat(ByVal str1Line As String) As Integer

        ' Appends one line plus CRLF to a fixed label data file, so repeated calls build the file
        ' line by line. It returns 0 on success and -1 on any exception; the exception detail is
        ' discarded, so callers must check the return value.
        Const FileName As String = "\\tsclient\c\MATE\Label\MT0320Tag.Dat"
        Try
            ' With the append argument True, WriteAllText creates the file when it is absent and
            ' otherwise adds to its end; each call opens and closes the file on its own.
            My.Computer.FileSystem.WriteAllText(FileName, str1Line & vbCrLf, True)
        Catch ex As Exception
            Return -1
        End Try

        Return 0
    End Function

#End Region

#Region "画面の処理"

    ''' <summary>
    ''' Returns False whenever printing must not go on, after telling the user why. With blnManual
    ''' True, only the printer check applies and the row-count and confirmation steps are skipped.
    ''' Example: blnManual False, dgvTAG with 3 rows, gblnIni実行chk True and blnTestPrint False leads
    ''' to a Yes/No dialog, and answering No returns False.
    ''' </summary>
    Public Function CheckPrint(ByVal blnManual As Boolean, Optional ByVal blnTestPrint As Boolean = False) As Boolean


        Dim strMSG As String = ""
        Dim ANS As DialogResult
        ' The printer combo is required only when gblnASP is False.
        If gblnASP = False Then
            ' SelectedIndex stays -1 when SetPrinterDrivers found no matching printer, so this is
            ' where that case is stopped.
            If cboPrinter.SelectedIndex < 0 Then
                strMSG = "プリンターが在りません、プリンタドライバーを確認して下さい。"
                ANS = MessageBox.Show(strMSG, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
        End If

        If blnManual Then Return True

        If dgvTAG.RowCount = 0 Then
            '要求行無し
            strMSG = "印刷する行がありません。 処理を中止します。"
            ANS = MessageBox.Show(strMSG, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' The confirmation dialog appears only when gblnIni実行chk is set and this is not a test
        ' print; its wording depends on gblnASP.
        If gblnIni実行chk And blnTestPrint = False Then

            If gblnASP Then
                strMSG = "登録されたデータファイルを作成します。よろしいですか？　"
            Else
                strMSG = "登録されたタグを発行します。よろしいですか？　"
            End If

            ANS = MessageBox.Show(strMSG, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If ANS = DialogResult.No Then Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Runs the layout utility from a Label folder under the application's startup directory.
    ''' C_DIR_LABEL is joined to StartupPath without a separator, so it must carry its own leading
    ''' backslash. Because the Wait argument of Shell is True, this form stays blocked until the
    ''' utility exits.
    ''' </summary>
    Private Sub CallLayoutUtilty()
        '------------------------------------------------------------------------
        '              デザイン時の呼出し処理
        '------------------------------------------------------------------------


        Const UTILNAME As String = "LKanri.exe"

        Dim strDir As String
        Dim strFName As String
        Dim strMsg As String = ""

        'カレントディレクトリーにユーティリティが格納されていること
        strDir = System.Windows.Forms.Application.StartupPath
        strDir = strDir & C_DIR_LABEL

        strFName = strDir & "\" & UTILNAME

        If My.Computer.FileSystem.FileExists(strFName) Then

            Shell(strFName, AppWinStyle.NormalFocus, True)

        Else
            strMsg = "アプリケーション " & UTILNAME & " がありません"
            MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' Checks that the fixed client label folder exists; it is the same folder that AppendLabelDat
    ''' writes into. If the folder is missing, a warning is shown with strAddMsg on a second
    ''' indented line. The existence result is returned so the caller can abort.
    ''' </summary>
    Private Function CheckClientDir(ByVal strAddMsg As String) As Boolean
        Dim strDir As String
        Dim strMsg As String = ""
        '------------------------------------------------------------------------
        '               ローカルに指定フォルダーあるかチェックする
        '------------------------------------------------------------------------
        Dim blncheck As Boolean

        strDir = "\\tsclient\c\MATE\Label"
        blncheck = My.Computer.FileSystem.DirectoryExists(strDir)

        If blncheck = False Then
            strMsg = "ご使用のＰＣに、必要なフォルダー(C:\MATE\LABEL)が見つかりません。" & vbCrLf & _
                     "               " & strAddMsg
            MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        Return blncheck

    End Function


    ''' <summary>
    ''' After AddMakeInfo reports success, the grid's current cell moves to column 6 of the first
    ''' row, so the grid must have at least seven columns by then. Focus is then returned to the
    ''' first input of the active tab, and the progress bar is reset.
    ''' </summary>
    Private Sub btn登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn登録.Click

        If AddMakeInfo() Then

            dgvTAG.CurrentCell = dgvTAG(6, 0)

        End If

        Select Case TabControl1.SelectedIndex
            Case 0
                Me.ActiveControl = txtJan
            Case 1
                Me.ActiveControl = txt値引後金額
            Case 2
                Me.ActiveControl = txt割引率
            Case 3
                Me.ActiveControl = txt顧客
            Case 4
                Me.ActiveControl = txtTanto
            Case 5
                Me.ActiveControl = txtBUMON
        End Select
        ' Resetting only when the value is above zero avoids a needless repaint when the bar is
        ' already empty.
        If ProgressBar1.Value > 0 Then
            ProgressBar1.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Opens a product selection dialog and returns the chosen code, or 0 when the user closes it
    ''' without choosing. Which dialog opens depends on gintIniMATE: 1 selects frmSYOHN_SELECT, and
    ''' any other value selects frmMT2_SYOHN_GET.
    ''' </summary>
    Private Function ShowJanList() As Long
        '商品一覧表を表示する
        Dim JRetCode As Long = 0

        If gintIniMATE = 1 Then
            ' mblnMultiSelect is False, so only the first element of mudtOutSYOHN is read below.
            Dim frm As New frmSYOHN_SELECT.mFrmSYOHN_SELECT
            With frm
                .CommDB = gobjCommDB
                .mintInKaisya = gintIni会社
                .mintInTENPO = fncCheck_CInt(txtTenpo.Text)
                .mblnMultiSelect = False
                .mbln初期表示 = False
                .mblnTaxMode = False
                .mintSyohnTenpoLock = gintSyohnTenpoLock

            End With

            frm.ShowDialog()
            Me.Refresh()

            If frm.mblnOutFlag Then
                JRetCode = frm.mudtOutSYOHN(0).lngCD
            End If
        Else
            ' This branch converts a store lock value of 1 into store 0, while the other branch
            ' passes gintSyohnTenpoLock to the dialog unchanged. The color and size flags come
            ' from SetJanParameta, which loads them only on this gintIniMATE path.
            Dim frm As New frmMT2_SYOHN_GET.mFrmMT2_SYOHN_GET
            With frm
                .mcnnMate = gobjCommDB.mcnnMate
                .mobjCmn = gobjCommDB
                .mintInKaisya = gintIni会社
                .mintInTenpo = fncCheck_CInt(txtTenpo.Text)

                If gintSyohnTenpoLock = 1 Then
                    .mintInTenpo = 0
                End If
                .mblnInColorNameType = gblnColorNameType
                .mblnInSizeNameType = gblnSizeNameType
                .mbln初期表示 = False

                .ShowDialog()
                Me.Refresh()

                If .mblnOutFlag Then
                    JRetCode = .mlngOutCD
                End If
            End With
        End If

        Return JRetCode

    End Function
#End Region

#Region "ヘッドパネル＆初期化"
    ''' <summary>
    ''' Fills the header panel slots 0 to 8 with the mode title, program name, version and the
    ''' store, terminal and staff numbers. It fixes the form's window style and sets up the grid's
    ''' look.
    ''' </summary>
    Private Sub subInit_HeadPanel()

        With Me.CntHP
            .mcntHP_Init()
            ' IIf returns Object, hence the ToString call.
            .mcntHP_NAME(0) = IIf(gblnASP, "特殊タグファイル 作成", "特殊タグ 発 行").ToString
            .mcntHP_NAME(1) = gstrName
            .mcntHP_NAME(2) = gstrVER
            .mcntHP_NAME(3) = "店舗番号:"
            .mcntHP_NAME(4) = gintIni店舗.ToString
            .mcntHP_NAME(5) = "端末番号:"
            .mcntHP_NAME(6) = gintIni端末.ToString
            .mcntHP_NAME(7) = "担当者:"
            .mcntHP_NAME(8) = glngIni担当者.ToString
        End With

        With Me
            .MaximizeBox = False
            .MinimizeBox = False
            .ControlBox = False
            .StartPosition = FormStartPosition.CenterScreen
            ' KeyPreview routes key events to the form before the focused control.
            .KeyPreview = True
            ' The window caption reuses the header title with spaces removed; for example, "特殊タグ 発
            ' 行" becomes "MT0320 特殊タグ発行".
            .Text = "MT0320 " & Replace(.CntHP.mcntHP_NAME(0), " ", "")
            .FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
            .lbl処理区分.Visible = False


        End With

        With dgvTAG
            .AllowUserToResizeRows = False
            .RowHeadersVisible = False
            .SelectionMode = DataGridViewSelectionMode.CellSelect
            .AlternatingRowsDefaultCellStyle.BackColor = Color.LightCyan
        End With

    End Sub

    ''' <summary>
    ''' Sets the colors and visibility of the function-key buttons and their labels. Buttons 04 and
    ''' 07 and labels 04 and 07 are shown only when gblnASP is False. btn07 gets no colors here.
    ''' </summary>
    Private Sub Init_FuncPanel()

        With Me
            '................................................
            '　　ボタンのアサイン
            '................................................
            .btn01.BackColor = Color.LightCoral
            .btn01.ForeColor = Color.Black

            .btn02.BackColor = Color.LightGray
            .btn02.ForeColor = Color.Black

            .btn03.BackColor = Color.LightPink
            .btn03.ForeColor = Color.Red

            .btn04.BackColor = gcolBフリー
            .btn04.ForeColor = gcolFフリー

            ' 商品一覧表を呼ぶ機能
            .btn05.BackColor = gcolB新規
            .btn05.ForeColor = gcolF全選択

            .btn06.BackColor = gcolB変更
            .btn06.ForeColor = gcolF全解除

            '未使用 今後の追加機能
            .btn09.BackColor = gcolB印字
            .btn09.ForeColor = gcolF印字

            .btn11.BackColor = Color.LightGray
            .btn11.ForeColor = Color.Black

            '未使用
            .btn12.BackColor = Color.WhiteSmoke
            .btn12.ForeColor = Color.DarkGreen

            .btn01.Visible = True
            .btn02.Visible = False
            .btn03.Visible = True
            .btn04.Visible = Not (gblnASP)
            .btn05.Visible = False
            .btn06.Visible = True
            .btn07.Visible = Not (gblnASP)
            .btn09.Visible = False
            .btn11.Visible = True
            .btn12.Visible = False

            .lbl01.Visible = True
            .lbl02.Visible = False
            .lbl03.Visible = True
            .lbl04.Visible = Not (gblnASP)
            .lbl05.Visible = False
            .lbl06.Visible = True
            .lbl07.Visible = Not (gblnASP)
            .lbl09.Visible = False
            .lbl11.Visible = True
            .lbl12.Visible = False

        End With

    End Sub

    ''' <summary>
    ''' Lists the name of every *.mllay file in the top level of strDirLabel into cbo and into five
    ''' fixed layout combos. A missing folder leaves all of them unchanged, with no message. Items
    ''' are appended rather than replaced, so calling this twice lists each file twice.
    ''' </summary>
    Private Sub SetLayoutFiles(ByVal strDirLabel As String, ByVal cbo As ComboBox)
        If My.Computer.FileSystem.DirectoryExists(strDirLabel) = False Then
            Exit Sub
        End If

        Dim objFile As FileInfo
        For Each foundFile As String In My.Computer.FileSystem.GetFiles( _
            strDirLabel, FileIO.SearchOption.SearchTopLevelOnly, "*.mllay")


            objFile = My.Computer.FileSystem.GetFileInfo(foundFile)
            cbo.Items.Add(objFile.Name)
            ' cboLayout部門 is filled only when it is the combo passed in as cbo.
            cboLayout担当.Items.Add(objFile.Name)
            cboLayout顧客.Items.Add(objFile.Name)
            cboLayout割引.Items.Add(objFile.Name)
            cboLayout値引.Items.Add(objFile.Name)
            cboLayout他.Items.Add(objFile.Name)

        Next

    End Sub

    ''' <summary>
    ''' Adds every installed printer whose name contains strFindPrinter, using a case-sensitive
    ''' substring match; an empty search string matches every printer. The first match is
    ''' preselected, and with no match SelectedIndex stays -1, which CheckPrint later rejects unless
    ''' gblnASP is set.
    ''' </summary>
    Private Sub SetPrinterDrivers(ByVal strFindPrinter As String, ByVal cbo As ComboBox)

        For Each strPrinter As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            If 0 <= strPrinter.IndexOf(strFindPrinter) Then
                cbo.Items.Add(strPrinter)
            End If
        Next

        If 0 < cbo.Items.Count Then cbo.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Reads settings under main key 999 for the company, one lookup per sub-key. Sub-keys 200 to
    ''' 205 pair in order with the 部門, 担当, 顧客, 割引, 値引 and 他 layout combos. In each lookup, VALUE1
    ''' becomes the two-digit prefix text (205 has no textbox) and VALUE2 becomes the saved layout
    ''' number. Sub-key 40 then sets the store lock, and 49 and 50 set the color and size name
    ''' flags.
    ''' </summary>
    Private Sub SetJanParameta()

        Dim strLayout部門 As String
        Dim strLayout担当 As String
        Dim strLayout顧客 As String
        Dim strLayout割引 As String
        Dim strLayout値引 As String
        Dim strLayout他 As String

        ' Each prefix textbox is cleared first, so a failed lookup leaves it empty instead of
        ' keeping an earlier value.
        txtJAN2桁_部門1.Text = ""
        ' Each block writes the three key fields into mudtSNAME(0) before calling fncその他名_get, and
        ' afterwards reads the results back from that same slot, so the key fields must be reset
        ' before every lookup.
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 200
            If gobjSName.fncその他名_get = True Then
                ' Format "00" pads to two digits, for example 5 becomes "05", and a three-digit
                ' value such as 123 stays "123".
                txtJAN2桁_部門1.Text = gobjSName.mudtSNAME(0).mdecVALUE1.ToString("00")
                gdecLayOut部門 = gobjSName.mudtSNAME(0).mdecVALUE2
                If gdecLayOut部門 > 0 Then
                    For Each strLayout部門 In cboLayout部門.Items
                        ' Val reads the leading digits of the file name, so with VALUE2 = 3 the
                        ' item "03_tag.mllay" gives 3 and is selected. If several items match, the
                        ' last one wins; if none matches, the selection is left as it was.
                        If Val(strLayout部門) = gdecLayOut部門 Then
                            cboLayout部門.SelectedItem = strLayout部門
                        End If
                    Next
                End If
            End If
        End With

        txtJAN2桁_担当者.Text = ""
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 201
            If gobjSName.fncその他名_get = True Then
                txtJAN2桁_担当者.Text = gobjSName.mudtSNAME(0).mdecVALUE1.ToString("00")
                gdecLayOut担当者 = gobjSName.mudtSNAME(0).mdecVALUE2
                If gdecLayOut担当者 > 0 Then
                    For Each strLayout担当 In cboLayout担当.Items
                        If Val(strLayout担当) = gdecLayOut担当者 Then
                            cboLayout担当.SelectedItem = strLayout担当
                        End If
                    Next
                End If
            End If
        End With

        txtJAN2桁_顧客.Text = ""
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 202
            If gobjSName.fncその他名_get = True Then
                txtJAN2桁_顧客.Text = gobjSName.mudtSNAME(0).mdecVALUE1.ToString("00")
                gdecLayOut顧客 = gobjSName.mudtSNAME(0).mdecVALUE2
                If gdecLayOut顧客 > 0 Then
                    For Each strLayout顧客 In cboLayout顧客.Items
                        If Val(strLayout顧客) = gdecLayOut顧客 Then
                            cboLayout顧客.SelectedItem = strLayout顧客
                        End If
                    Next
                End If
            End If
        End With


        txtJAN2桁_割引.Text = ""
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 203
            If gobjSName.fncその他名_get = True Then
                txtJAN2桁_割引.Text = gobjSName.mudtSNAME(0).mdecVALUE1.ToString("00")
                gdecLayOut割引 = gobjSName.mudtSNAME(0).mdecVALUE2
                If gdecLayOut割引 > 0 Then
                    For Each strLayout割引 In cboLayout割引.Items
                        If Val(strLayout割引) = gdecLayOut割引 Then
                            cboLayout割引.SelectedItem = strLayout割引
                        End If
                    Next
                End If
            End If
        End With

        txtJAN2桁_値引.Text = ""
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 204
            If gobjSName.fncその他名_get = True Then
                txtJAN2桁_値引.Text = gobjSName.mudtSNAME(0).mdecVALUE1.ToString("00")
                gdecLayOut値引 = gobjSName.mudtSNAME(0).mdecVALUE2
                If gdecLayOut値引 > 0 Then
                    For Each strLayout値引 In cboLayout値引.Items
                        If Val(strLayout値引) = gdecLayOut値引 Then
                            cboLayout値引.SelectedItem = strLayout値引
                        End If
                    Next
                End If
            End If
        End With

        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 205
            If gobjSName.fncその他名_get = True Then
                gdecLayOut他 = gobjSName.mudtSNAME(0).mdecVALUE2
                If gdecLayOut他 > 0 Then
                    For Each strLayout他 In cboLayout他.Items
                        If Val(strLayout他) = gdecLayOut他 Then
                            cboLayout他.SelectedItem = strLayout他
                        End If
                    Next
                End If
            End If
        End With

        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            ' The lock is reset to 0 before the lookup, so a failed lookup means 0. The decimal
            ' VALUE1 is converted implicitly to an integer under Option Strict Off. The result is
            ' also copied into gobjSYOHN for product reads.
            .mudtSNAME(0).mlngSUB = 40
            gintSyohnTenpoLock = 0
            If gobjSName.fncその他名_get = True Then
                gintSyohnTenpoLock = .mudtSNAME(0).mdecVALUE1
            End If
        End With
        gobjSYOHN.mintSyohnTenpoLock = gintSyohnTenpoLock

        ' The color and size name flags are loaded only when gintIniMATE is not 1, which matches
        ' the ShowJanList branch that passes them to its dialog.
        If gintIniMATE <> 1 Then
            With gobjSName
                .mudtSNAME(0).mintKAISYA = gintIni会社
                .mudtSNAME(0).mintMAIN = 999
                .mudtSNAME(0).mlngSUB = 49

                gblnColorNameType = False
                ' The non-short-circuit And evaluates both operands, but the flag becomes True
                ' only when the lookup succeeds and VALUE1 is positive.
                If gobjSName.fncその他名_get And (0 < gobjSName.mudtSNAME(0).mdecVALUE1) Then
                    gblnColorNameType = True
                End If
            End With

            With gobjSName
                .mudtSNAME(0).mintKAISYA = gintIni会社
                .mudtSNAME(0).mintMAIN = 999
                .mudtSNAME(0).mlngSUB = 50

                gblnSizeNameType = False
                If gobjSName.fncその他名_get And (0 < gobjSName.mudtSNAME(0).mdecVALUE1) Then
                    gblnSizeNameType = True
                End If
            End With
        End If

    End Sub

#End Region

#Region "フォーカス処理メッセージ"

    ''' <summary>
    ''' Each Enter handler puts a prompt into lblMessage and calls Refresh, so the text is painted
    ''' at once rather than waiting for the next idle paint.
    ''' </summary>
    Private Sub cboPrinter_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPrinter.Enter
        lblMessage.Text = "プリンターを選択して下さい"
        lblMessage.Refresh()
    End Sub

    Private Sub cboLayout_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLayout部門.Enter _
                                                                                 , cboLayout担当.Enter _
                                                                                 , cboLayout顧客.Enter _
                                                                                 , cboLayout割引.Enter _
                                                                                 , cboLayout値引.Enter

        lblMessage.Text = "ラベル レイアウトを選択して下さい"
        lblMessage.Refresh()
    End Sub
    Private Sub txtBUMON_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBUMON.Enter
        lblMessage.Text = "部門コードを入力して下さい。  Homeｷｰ 又は ﾀﾞﾌﾞﾙｸﾘｯｸで選択一覧"
        lblMessage.Refresh()
    End Sub

    Private Sub txtPRICE_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPRICE.Enter
        lblMessage.Text = "金額を入力して下さい"
        lblMessage.Refresh()
    End Sub
    Private Sub txtTANTO_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTanto.Enter
        lblMessage.Text = "担当者コードを入力して下さい。  Homeｷｰ 又は ﾀﾞﾌﾞﾙｸﾘｯｸで選択一覧"
        lblMessage.Refresh()
    End Sub

    Private Sub txt顧客_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt顧客.Enter
        lblMessage.Text = "顧客コードを入力して下さい。  Homeｷｰ 又は ﾀﾞﾌﾞﾙｸﾘｯｸで選択一覧"
        lblMessage.Refresh()
    End Sub
    Private Sub txt割引率_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt割引率.Enter
        lblMessage.Text = "％割引率を入力して下さい"
        lblMessage.Refresh()
    End Sub

    Private Sub txt値引後金額_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt値引後金額.Enter
        lblMessage.Text = "値引後金額を入力して下さい"
        lblMessage.Refresh()
    End Sub
    Private Sub txtJan_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtJan.Enter
        lblMessage.Text = "商品コードを入力して下さい。  Homeｷｰ 又は ﾀﾞﾌﾞﾙｸﾘｯｸで選択一覧"
        lblMessage.Refresh()
    End Sub
    Private Sub txtMAISUU_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMAISUU.Enter
        lblMessage.Text = "印刷枚数を入力して下さい"
        lblMessage.Refresh()
    End Sub

    Private Sub btn登録_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn登録.Enter
        lblMessage.Text = "この内容で登録します"
        lblMessage.Refresh()
    End Sub

#End Region

#Region "KeyDown"
    ''' <summary>
    ''' Enter on the printer combo moves to the layout combo of the active tab. This starts the
    ''' chain printer, layout, input field, txtMAISUU, btn登録 that the handlers below continue.
    ''' </summary>
    Private Sub cboPrinter_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPrinter.KeyDown
        If e.KeyCode = Keys.Enter Then

            Select Case Me.TabControl1.SelectedIndex
                Case 0
                    Me.ActiveControl = cboLayout他
                Case 1
                    Me.ActiveControl = cboLayout値引
                Case 2
                    Me.ActiveControl = cboLayout割引
                Case 3
                    Me.ActiveControl = cboLayout顧客
                Case 4
                    Me.ActiveControl = cboLayout担当
                Case 5
                    Me.ActiveControl = cboLayout部門
            End Select

        End If

    End Sub

    Private Sub cboLayout部門_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboLayout部門.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.ActiveControl = txtBUMON
        End If
    End Sub
    Private Sub cboLayout担当_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboLayout担当.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.ActiveControl = txtTanto
        End If
    End Sub
    Private Sub cboLayout顧客_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboLayout顧客.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.ActiveControl = txt顧客
        End If

    End Sub
    Private Sub cboLayout割引_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboLayout割引.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.ActiveControl = txt割引率
        End If

    End Sub

    Private Sub cboLayout値引_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboLayout値引.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.ActiveControl = txt値引後金額
        End If
    End Sub

    Private Sub cboLayout他_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboLayout他.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.ActiveControl = txtJan
        End If
    End Sub
    ''' <summary>
    ''' One handler serves all of these code and amount textboxes, sending Enter straight to the
    ''' quantity field. txtBUMON is not among them, and its own KeyDown handler reacts only to Home.
    ''' </summary>
    Private Sub txtToMaisu_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtJan.KeyDown, txtPRICE.KeyDown _
                                                                                                                            , txtTanto.KeyDown _
                                                                                                                            , txt割引率.KeyDown _
                                                                                                                            , txt顧客.KeyDown _
                                                                                                                            , txt値引後金額.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.ActiveControl = txtMAISUU
        End If
    End Sub

    ''' <summary>
    ''' Enter on the quantity field moves focus to the register button, so a second Enter presses
    ''' it.
    ''' </summary>
    Private Sub txtMAISUU_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMAISUU.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.ActiveControl = btn登録
        End If
    End Sub
#End Region

#Region "SelectionChangeCommitted"

    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user choice, not when SetJanParameta sets
    ''' SelectedItem in code, so the preselection made at startup does not move focus.
    ''' </summary>
    Private Sub cboLayout部門_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLayout部門.SelectionChangeCommitted
        Me.ActiveControl = txtBUMON
    End Sub

    Private Sub cboLayout担当_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLayout担当.SelectionChangeCommitted
        Me.ActiveControl = txtTanto
    End Sub

    Private Sub cboLayout顧客_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLayout顧客.SelectionChangeCommitted
        Me.ActiveControl = txt顧客
    End Sub

    Private Sub cboLayout割引_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLayout割引.SelectionChangeCommitted
        Me.ActiveControl = txt割引率
    End Sub

    Private Sub cboLayout値引_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLayout値引.SelectionChangeCommitted
        Me.ActiveControl = txt値引後金額
    End Sub

    Private Sub cboLayout他_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLayout他.SelectionChangeCommitted
        Me.ActiveControl = txtJan
    End Sub

#End Region

#Region "部門コード"


    ''' <summary>
    ''' Home opens the master search for master 5, which fills lblBUMON_NM itself. A returned code
    ''' of 0 or more is accepted and focus moves on to the price field. Otherwise the label is
    ''' rebuilt from gdtbBUMON for the code already typed; for example, canceling with "12" in the
    ''' box shows the name stored for 12.
    ''' </summary>
    Private Sub txtBUMON_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBUMON.KeyDown

        If e.KeyCode = Keys.Home Then
            Dim intMaster As Integer = 5

            Dim lngGetCode As Long = fnc検索ByMasterGet(intMaster, lblBUMON_NM)

            ' The comparison against -1 means code 0 counts as a valid selection.
            If -1 < lngGetCode Then
                txtBUMON.Text = lngGetCode.ToString

                '--- この様に使うこと。これ以外は、リセットのみで対応すること
                Me.ActiveControl = txtPRICE

            Else
                lblBUMON_NM.Text = fncGetNM_MyTable(gdtbBUMON, fncCheck_CInt(txtBUMON.Text))
            End If

            lblBUMON_NM.Refresh()

        End If

    End Sub

    ''' <summary>
    ''' Same lookup as the Home key. On cancel, focus is also put back into txtBUMON explicitly,
    ''' since the double-click opened a dialog over it.
    ''' </summary>
    Private Sub txtBUMON_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBUMON.DoubleClick


        Dim intMaster As Integer = 5

        Dim lngGetCode As Long = fnc検索ByMasterGet(intMaster, lblBUMON_NM)

        If -1 < lngGetCode Then

            txtBUMON.Text = lngGetCode.ToString

            '--- この様に使うこと。これ以外は、リセットのみで対応すること
            Me.ActiveControl = txtPRICE


        Else
            lblBUMON_NM.Text = fncGetNM_MyTable(gdtbBUMON, fncCheck_CInt(txtBUMON.Text))

            txtBUMON.Focus()
        End If

        lblBUMON_NM.Refresh()

    End Sub

#End Region

End Class
