' Holds the MT0320 program's process-wide state and its startup steps, and the master-table caches
' its screens share. fncStartMain must run first: it records the startup path, calls pfc共通開始 on
' the shared common object gobjCommDB, and copies every Xml初期設定 value into the gIni fields.
' fncInitDB then opens gobjCommDB's connection if it is closed, hands that one connection and
' gobjCommDB to each master object and to gFrmMs_Get, and stamps the start date and time. Name
' lookups, JAN building and the combo-box loaders all depend on those two steps having run,
' because they read gintIni会社 and use the shared master objects.
Imports System.Data.OracleClient
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic


Module modMT0320

    Public gstrName As String = "WELVOLOR_MATE"

    Public gstrVER As String = ""
    Public gstrPGMID As String = "MT0320"


    Public gblnASP As Boolean = False

    ''' <summary>
    ''' The single common object shared by every master object. Its mcnnMate connection and mcmdMate
    ''' command are reused by fncInitDB and fncGet_DataTable.
    ''' </summary>
    Public gobjCommDB As New clsCommDB.mclsCommDB

    'マスター
    Public gobjTanto As New clsTANTO.mclsTANTO
    ''' <summary>
    ''' These master objects get their connection and gobjCommDB reference from fncInitDB, so call
    ''' it before using them.
    ''' </summary>
    Public gobjTenpo As New clsTENPO.mclsTENPO
    Public gobjSYOHN As New clsSYOHN.mclsSYOHN
    Public gobjMaker As New clsMAKER.mclsMAKER
    Public gobjBumon As New clsBUMON.mclsBUMON
    Public gobjSiire As New clsSIIRE.mclsSIIRE
    Public gobjSName As New clsSNAME.mclsSNAME
    Public gobjKmf As New clsKMF.mclsKMF

    'マスターBOX
    Public gFrmMs_Get As New frmMASTER_GET.mfrmMASTER_GET


    'パスワードチェック用
    Public gobjPassWord As New cls共通.mFrmPassWord
    'ＪＡＮ管理用
    Public gobjJan As New cls共通.mClsＪＡＮ管理

    Public gstrIniプリンター As String = ""


    'INIデータ
    Public gintIni会社 As Integer
    ''' <summary>
    ''' These settings keep their type defaults (0, Nothing, False) until fncStartMain copies them
    ''' from Xml初期設定.
    ''' </summary>
    Public gintIni店舗 As Integer
    Public gstrIni名称 As String
    Public gintIni端末 As Integer
    Public gstrIni端末名称 As String
    Public glngIni担当者 As Long
    Public gintIni複数起動 As Integer
    Public gstrIniオラクル As String

    Public gstrIniCSV_READ_PATH As String
    Public gstrIniCSV_READ_PATHLast As String
    Public gintIniCSV_READ_Last As Integer
    Public gstrIniCSV_WRITE_PATH As String
    Public gstrIniCSV_WRITE_PATHLast As String
    Public gintIniCSV_WRITE_Last As Integer
    Public gstrIniEXCEL_PATH As String
    Public gstrIniPDF_PATH As String
    Public gstrIniLOG_PATH As String
    Public gstrIniLOG As String

    Public gintIni端末Level As Integer
    Public gintIni担当Level As Integer
    Public gintIniメンテMode As Integer
    Public gblnIni実行chk As Boolean
    Public gintIniSuperPassWord As Integer
    Public gintIniPrintNo As Integer
    Public gintIni検索 As Integer
    Public gintIni処理店舗 As Integer
    Public gintIni週開始曜日 As Integer
    Public gintIni合計検証 As Integer
    Public gintIni複数実行 As Integer
    Public gintIni履歴実行 As Integer
    Public gintIniMATE As Integer
    Public gintIni発仕分配 As Integer
    Public gintIni伝票変更Pass As Integer
    Public gintIni伝票削除Pass As Integer
    Public gintIni下代表示 As Integer

    ''' <summary>
    ''' Set from Application.StartupPath at the start of fncStartMain and passed on to
    ''' gobjCommDB.mstrPATH.
    ''' </summary>
    Public gstrAPL_PATH As String

    ''' <summary>
    ''' Taken from pfcGetSysdate at the end of a successful fncInitDB, so it stays 0 if the database
    ''' open fails.
    ''' </summary>
    Public gintSTART_Date As Integer
    Public gintSTART_Time As Integer

    Public Const C_DIR_LABEL As String = "\Label"   'TAGラベル参照用ディレクトリ

    '発注書印字用データテーブル
    Public gdtbPrint As DataTable

    Public gblnColorNameType As Boolean
    Public gblnSizeNameType As Boolean

    'フォーム用色定数
    Public gcolFフリー As Color = Color.Black
    ''' <summary>
    ''' FromArgb with three arguments gives a fully opaque colour.
    ''' </summary>
    Public gcolF全選択 As Color = Color.FromArgb(40, 255, 40)
    Public gcolF全解除 As Color = Color.FromArgb(255, 130, 0)
    Public gcolF削除 As Color = Color.FromArgb(255, 0, 130)
    Public gcolF印字 As Color = Color.FromArgb(0, 130, 255)
    Public gcolBフリー As Color = Color.FromArgb(235, 235, 235)
    Public gcolB新規 As Color = Color.FromArgb(190, 255, 190)
    Public gcolB変更 As Color = Color.FromArgb(255, 255, 190)
    Public gcolB削除 As Color = Color.FromArgb(255, 190, 255)
    Public gcolB印字 As Color = Color.FromArgb(190, 255, 255)

    Public gintSyohnTenpoLock As Integer = 0    '商品売単価画面の店舗touroku 1:ロック有り 0:ロック無し

    'LayOut用主科目
    Public gdecLayOut部門 As Decimal
    Public gdecLayOut担当者 As Decimal
    Public gdecLayOut顧客 As Decimal
    Public gdecLayOut割引 As Decimal
    Public gdecLayOut値引 As Decimal
    Public gdecLayOut他 As Decimal


    ''' <summary>
    ''' Returns False after showing a warning if pfc共通開始 fails. In that case no settings are copied,
    ''' so the gIni fields stay at their defaults.
    ''' </summary>
    Function fncStartMain() As Boolean
        Dim strMessage As String = ""

        ''★★★WS移動（ファイルPATHの判断）    
        gstrAPL_PATH = Application.StartupPath
        gobjCommDB.mstrPATH = gstrAPL_PATH

        'オープン処理.
        If gobjCommDB.pfc共通開始(Nothing) = False Then
            strMessage = "プログラム開始できませんでした。強制終了いたします。"
            MessageBox.Show(strMessage, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' Each setting is copied once here, gstrIniプリンター included. Later changes to Xml初期設定 are
        ' not seen by these fields.
        gintIni会社 = gobjCommDB.Xml初期設定.Xml会社
        gintIni店舗 = gobjCommDB.Xml初期設定.Xml店舗
        gstrIni名称 = gobjCommDB.Xml初期設定.Xml名称
        gintIni端末 = gobjCommDB.Xml初期設定.Xml端末
        gstrIni端末名称 = gobjCommDB.Xml初期設定.Xml端末名称
        glngIni担当者 = gobjCommDB.Xml初期設定.Xml担当者
        gintIni複数起動 = gobjCommDB.Xml初期設定.Xml複数起動
        gstrIniオラクル = gobjCommDB.Xml初期設定.Xmlオラクル
        gstrIniCSV_READ_PATH = gobjCommDB.Xml初期設定.XmlCSV_READ_PATH
        gstrIniCSV_READ_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_READ_PATHLast
        gintIniCSV_READ_Last = gobjCommDB.Xml初期設定.XmlCSV_READ_Last
        gstrIniCSV_WRITE_PATH = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATH
        gstrIniCSV_WRITE_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast
        gintIniCSV_WRITE_Last = gobjCommDB.Xml初期設定.XmlCSV_WRITE_Last
        gstrIniEXCEL_PATH = gobjCommDB.Xml初期設定.XmlEXCEL_PATH
        gstrIniPDF_PATH = gobjCommDB.Xml初期設定.XmlPDF_PATH
        gstrIniLOG_PATH = gobjCommDB.Xml初期設定.XmlLOG_PATH
        gstrIniLOG = gobjCommDB.Xml初期設定.XmlLOG
        gintIni端末Level = gobjCommDB.Xml初期設定.Xml端末Level
        gintIni担当Level = gobjCommDB.Xml初期設定.Xml担当Level
        gintIniメンテMode = gobjCommDB.Xml初期設定.XmlメンテMode
        gblnIni実行chk = gobjCommDB.Xml初期設定.Xml実行チェック
        gintIniSuperPassWord = gobjCommDB.Xml初期設定.XmlSuperPassWord
        gintIniPrintNo = gobjCommDB.Xml初期設定.XmlPrintNo
        gintIni検索 = gobjCommDB.Xml初期設定.Xml検索
        gintIni処理店舗 = gobjCommDB.Xml初期設定.Xml処理店舗
        gintIni週開始曜日 = gobjCommDB.Xml初期設定.Xml週開始曜日
        gstrIniプリンター = gobjCommDB.Xml初期設定.Xmlプリンター
        gintIni合計検証 = gobjCommDB.Xml初期設定.Xml合計検証
        gintIni複数実行 = gobjCommDB.Xml初期設定.Xml複数実行
        gintIni履歴実行 = gobjCommDB.Xml初期設定.Xml履歴実行
        gintIniMATE = gobjCommDB.Xml初期設定.XmlMATE
        gintIni発仕分配 = gobjCommDB.Xml初期設定.Xml発仕分配
        gintIni伝票変更Pass = gobjCommDB.Xml初期設定.Xml伝票変更Pass
        gintIni伝票削除Pass = gobjCommDB.Xml初期設定.Xml伝票削除Pass
        gintIni下代表示 = gobjCommDB.Xml初期設定.Xml下代表示

        Return True

    End Function

    ''' <summary>
    ''' Returns "" on success or an error message on failure, so callers must test for "" rather
    ''' than a Boolean. The open is tried only when the state is Closed; any other state skips
    ''' straight to sharing the connection.
    ''' </summary>
    Function fncInitDB() As String
        Dim strMsg As String

        ''★★★WS移動（DB接続） 
        'DBオープンされていない場合の処理
        'DBオープン
        If gobjCommDB.mcnnMate.State = ConnectionState.Closed Then
            If gobjCommDB.pfcDBOpen = False Then
                strMsg = "データベースに接続できませんでした。強制終了いたします。"
                Return strMsg
            End If
        End If

        ' All eight master objects and the master form hold the same connection instance, so they
        ' share one database session.
        gobjTanto.mcnnMate = gobjCommDB.mcnnMate
        gobjTenpo.mcnnMate = gobjCommDB.mcnnMate
        gobjSYOHN.mcnnMate = gobjCommDB.mcnnMate
        gobjMaker.mcnnMate = gobjCommDB.mcnnMate
        gobjBumon.mcnnMate = gobjCommDB.mcnnMate
        gobjSiire.mcnnMate = gobjCommDB.mcnnMate
        gobjSName.mcnnMate = gobjCommDB.mcnnMate
        gobjKmf.mcnnMate = gobjCommDB.mcnnMate
        gFrmMs_Get.mcnnMate = gobjCommDB.mcnnMate

        gobjTanto.mobjcommDB = gobjCommDB
        gobjTenpo.mobjcommDB = gobjCommDB
        gobjSYOHN.mobjcommDB = gobjCommDB
        gobjMaker.mobjcommDB = gobjCommDB
        gobjBumon.mobjcommDB = gobjCommDB
        gobjSiire.mobjcommDB = gobjCommDB
        gobjSName.mobjcommDB = gobjCommDB
        gobjKmf.mobjcommDB = gobjCommDB
        gFrmMs_Get.mobjCmn = gobjCommDB

        gobjCommDB.pfcGetSysdate()
        gintSTART_Date = gobjCommDB.mintSYSDATE
        gintSTART_Time = gobjCommDB.mintSYSDATE_Time

        Return ""

    End Function


    'Name: fncGet季節名称
    Function fncGet季節名称(ByVal intKISETU As Integer) As String

        ' Loads company, main code 3 and the given sub code into the shared gobjSName, then
        ' returns whatever fncSname_Check left in mstrSname_Name. These properties persist on the
        ' shared object between calls.
        With gobjSName
            .mintKaisya = gintIni会社
            .mintMain = 3
            .mlngSub = intKISETU
        End With
        gobjSName.fncSname_Check()

        fncGet季節名称 = gobjSName.mstrSname_Name

    End Function

    'Name: fncGetカラー名称
    Function fncGetCOLOR_NM(ByVal intCOLOR As Integer) As String

        ' Same lookup as fncGet季節名称, but with main code 8. It shares gobjSName, so the two lookups
        ' overwrite each other's settings.
        With gobjSName
            .mintKaisya = gintIni会社
            .mintMain = 8
            .mlngSub = intCOLOR
        End With
        gobjSName.fncSname_Check()

        fncGetCOLOR_NM = gobjSName.mstrSname_Name

    End Function

    'BYTE単位で文字列を切ります SHIFT_JIS
    Public Function fncTrimByteSize(ByVal strSorce As String, ByVal intWidth As Integer) As String
        ' Returns the longest leading part of the string whose Shift_JIS byte count is at most
        ' intWidth, shortening one character at a time. Example: "アイウ" at 2 bytes per character
        ' with width 5 gives 6 bytes, then 4 bytes, so the result is "アイ".
        Dim intByCount As Integer
        Dim intLen As Integer
        Dim strInt As String

        ' An empty input skips the loop and comes back unchanged. If no prefix fits, the loop ends
        ' on the one-character prefix and returns that.
        strInt = strSorce
        For intLen = strSorce.Length To 1 Step -1
            strInt = strSorce.Substring(0, intLen)
            intByCount = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(strInt)
            If intByCount <= intWidth Then Exit For
        Next
        Return strInt

    End Function

    'Name: fncCheck_CInt
    Function fncCheck_CInt(ByVal strValue As String) As Integer
        ' Nothing or blank gives 0. Trim of Nothing returns "", so the non-short-circuit Or raises
        ' no error. Commas, slashes and colons are stripped before CInt, so "1,234" gives 1234 and
        ' "12:30" gives 1230. CInt throws on non-numeric text or overflow and uses banker's
        ' rounding, so "2.5" gives 2.
        Dim strCheckValue As String
        If strValue Is Nothing Or Trim(strValue) = "" Then
            fncCheck_CInt = 0
        Else
            strCheckValue = Replace(strValue, ",", "")
            strCheckValue = Replace(strCheckValue, "/", "")
            strCheckValue = Replace(strCheckValue, ":", "")
            fncCheck_CInt = CInt(strCheckValue)
        End If
    End Function

    'Name: fncCheck_CDec
    Function fncCheck_CDec(ByVal strValue As String) As Decimal
        ' Same cleanup as fncCheck_CInt, but converts with CDec, so "1,234.5" gives 1234.5.
        ' Slashes and colons are removed, not treated as separators.
        Dim strCheckValue As String
        If strValue Is Nothing Or Trim(strValue) = "" Then
            fncCheck_CDec = 0
        Else
            strCheckValue = Replace(strValue, ",", "")
            strCheckValue = Replace(strCheckValue, "/", "")
            strCheckValue = Replace(strCheckValue, ":", "")
            fncCheck_CDec = CDec(strCheckValue)
        End If
    End Function

    ''' <summary>
    ''' Builds 12 digits from a 2-character header, a 4-digit code and a 6-digit price, then asks
    ''' gobjJan to validate and complete them. Returns -2 for a bad header, -3 for a zero code, and
    ''' -1 when the result is not 12 digits (code over 9999, price over 999999) or the check fails.
    ''' Example: "20", 12, 1500 gives "200012001500".
    ''' </summary>
    Public Function MakeJanBumon(ByVal strHedda As String, ByVal lngBUMON As Long, ByVal decUKINS As Decimal) As Long

        Dim lngJanCode As Long
        Dim strJanCode As String

        lngJanCode = -1

        ' The header is checked before lngBUMON, so a bad header returns -2 even when lngBUMON is
        ' also 0. Val of a non-numeric header such as "AB" is 0.
        If Val(strHedda) = 0 Or strHedda.Length <> 2 Then Return -2
        If lngBUMON = 0 Then Return -3

        ' Format "000000" rounds a fractional price to a whole number.
        strJanCode = strHedda & lngBUMON.ToString("0000") & decUKINS.ToString("000000")

        If strJanCode.Length = 12 Then
            gobjJan.mlngInJAN = CLng(strJanCode)
            If gobjJan.fncＪＡＮ_Chk_Add Then
                lngJanCode = gobjJan.mlngOutJAN
            End If
        End If

        Return lngJanCode

    End Function
    ''' <summary>
    ''' Builds a 2-digit header followed by a 10-digit code, e.g. "49" and 123 give "490000000123",
    ''' and passes it to gobjJan. Returns the value gobjJan produces, or -1 on failure.
    ''' </summary>
    Public Function MakeJAN(ByVal strHedda As String, ByVal lngCode As Long) As Long

        Dim lngJanCode As Long
        Dim strJanCode As String

        strJanCode = ""
        lngJanCode = -1

        ' The zero test runs first, so header "他" with code 0 still returns -3. Any other code
        ' with "他" comes back unchanged, with no check digit.
        If lngCode = 0 Then Return -3
        If strHedda = "他" Then Return lngCode
        If Val(strHedda) = 0 Or strHedda.Length <> 2 Then Return -2

        ' A negative code formats with a minus sign: -5 becomes "-0000000005", making 13
        ' characters in all, so the result is -1. A code longer than 10 digits also fails the
        ' length test.
        strJanCode = strHedda & lngCode.ToString("0000000000")
        If strJanCode.Length = 12 Then
            gobjJan.mlngInJAN = CLng(strJanCode)
            If gobjJan.fncＪＡＮ_Chk_Add Then
                lngJanCode = gobjJan.mlngOutJAN
            End If
        End If

        Return lngJanCode

    End Function


End Module


Module modMT0320MF_Get

    ''' <summary>
    ''' Returned by fncGetNM_MyTable when a code has no row in the table.
    ''' </summary>
    Public Const C_NM_NG As String = "未登録"

    '部門マスター取得
    Public gdtbBUMON As DataTable
    ''' <summary>
    ''' gdtbMAKER is filled by subMF_Index_Get_Siire through gobjMaker.
    ''' </summary>
    Public gdtbMAKER As DataTable
    Public gdtbTANTO As DataTable
    Public gdtbTENPO As DataTable

    'Name: subMF_Index_Get_Tenpo
    '　　：店舗コンボをセット　
    Public Sub subMF_Index_Get_Tenpo(Optional ByRef ctrl As ComboBox = Nothing)

        ' The table is built once, with CD as its primary key, and reused on every later call.
        ' Rows.Find in fncGetNM_MyTable depends on that key.
        Dim aryKEY(0) As DataColumn
        If gdtbTENPO Is Nothing Then
            gdtbTENPO = New DataTable
            aryKEY(0) = gdtbTENPO.Columns.Add("CD", GetType(Integer))
            gdtbTENPO.PrimaryKey = aryKEY
            gdtbTENPO.Columns.Add("NM", GetType(String))
        End If

        With gobjTenpo
            .mintKAISYA = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbTENPO)
        End With

        '&?この下の行を無くせば複数台で同時に使用した場合、後から起動した機器に合わせてコンボーが
        '&？作り直されます。コンボーに仕入マスターを参照している場合に
        '&？元々参照されていたデータが無くなっている場合があります。
        '&?これではまずい場合があります。
        If Not ctrl Is Nothing Then
            ' Every combo bound here shares the one module-level table, so a later reload changes
            ' what all of them show. Only DisplayMember is set.
            With ctrl
                .DataSource = gdtbTENPO
                .DisplayMember = "NM"
            End With
        End If

    End Sub

    Public Sub subMF_Index_Get_Siire(Optional ByRef ctrl As ComboBox = Nothing)

        Dim aryKEY(0) As DataColumn
        If gdtbMAKER Is Nothing Then
            gdtbMAKER = New DataTable
            aryKEY(0) = gdtbMAKER.Columns.Add("CD", GetType(Integer))
            gdtbMAKER.PrimaryKey = aryKEY
            gdtbMAKER.Columns.Add("NM", GetType(String))
        End If

        With gobjMaker
            .mintKaisya = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbMAKER)
        End With

        If Not ctrl Is Nothing Then
            With ctrl
                .DataSource = gdtbMAKER
                .DisplayMember = "NM"
            End With
        End If

    End Sub

    Public Sub subMF_Index_Get_Bumon(Optional ByRef ctrl As ComboBox = Nothing)

        Dim aryKEY(0) As DataColumn
        If gdtbBUMON Is Nothing Then
            gdtbBUMON = New DataTable
            aryKEY(0) = gdtbBUMON.Columns.Add("CD", GetType(Integer))
            gdtbBUMON.PrimaryKey = aryKEY
            gdtbBUMON.Columns.Add("NM", GetType(String))
        End If

        With gobjBumon
            .mintKaisya = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbBUMON)
        End With

        If Not ctrl Is Nothing Then
            With ctrl
                .DataSource = gdtbBUMON
                .DisplayMember = "NM"
            End With
        End If

    End Sub

    Public Sub subMF_Index_Get_Tanto(Optional ByRef ctrl As ComboBox = Nothing)

        Dim aryKEY(0) As DataColumn
        If gdtbTANTO Is Nothing Then
            gdtbTANTO = New DataTable
            ' Here CD is typed Long, unlike the Integer keys of the other three tables.
            aryKEY(0) = gdtbTANTO.Columns.Add("CD", GetType(Long))
            gdtbTANTO.PrimaryKey = aryKEY
            gdtbTANTO.Columns.Add("NM", GetType(String))
        End If

        With gobjTanto
            .mintKAISYA = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbTANTO)
        End With

        If Not ctrl Is Nothing Then
            With ctrl
                .DataSource = gdtbTANTO
                .DisplayMember = "NM"
            End With
        End If

    End Sub


    'Name: fncGetNM_MyTable
    Function fncGetNM_MyTable(ByVal dtb As DataTable, ByVal objCD As Object) As String

        Dim objKey(0) As Object
        Dim dtrFound As DataRow
        Dim strWk As String

        strWk = C_NM_NG

        If dtb Is Nothing Then
            Return ""
        End If

        objKey(0) = objCD
        dtrFound = dtb.Rows.Find(objKey)
        If Not dtrFound Is Nothing Then
            strWk = dtrFound.Item("NM").ToString
        End If

        Return strWk

    End Function

    '共通処理
    Function fncGet_DataTable(ByVal strSQL As String, ByRef DBTable As DataTable) As Boolean

        Dim blnReturn As Boolean = False
        Dim myReader As OracleDataReader = Nothing

        DBTable.Clear()

        Try

            With gobjCommDB.mcmdMate
                .CommandText = strSQL
                .Connection = gobjCommDB.mcnnMate
            End With

            myReader = gobjCommDB.mcmdMate.ExecuteReader()

            DBTable.Load(myReader, LoadOption.OverwriteChanges)

            blnReturn = True

        Catch ex As Exception

            blnReturn = False

        End Try

        ' The reader is closed after both success and failure if it is still open. DataTable.Load
        ' may already have closed it.
        If myReader IsNot Nothing AndAlso myReader.IsClosed = False Then
            myReader.Close()
        End If

        Return blnReturn

    End Function


End Module
