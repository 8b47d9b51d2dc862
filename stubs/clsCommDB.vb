' Stand-in for the suite's common library clsCommDB: the terminal's settings in Setting.xml beside
' the program, the shared database connection and command, and the database's clock.
Imports System.Data.OracleClient
Imports System.IO
Imports System.Xml.Linq

Namespace clsCommDB

    ' Setting.xml's values as text, one member per element: Xml会社 is the element 会社.
    Public Class cls初期設定
        Public Property Xml会社 As String
        Public Property Xml店舗 As String
        Public Property Xml名称 As String
        Public Property Xml端末 As String
        Public Property Xml端末名称 As String
        Public Property Xml担当者 As String
        Public Property Xml複数起動 As String
        Public Property Xmlオラクル As String
        Public Property XmlCSV_READ_PATH As String
        Public Property XmlCSV_READ_PATHLast As String
        Public Property XmlCSV_READ_Last As String
        Public Property XmlCSV_WRITE_PATH As String
        Public Property XmlCSV_WRITE_PATHLast As String
        Public Property XmlCSV_WRITE_Last As String
        Public Property XmlEXCEL_PATH As String
        Public Property XmlPDF_PATH As String
        Public Property XmlLOG_PATH As String
        Public Property XmlLOG As String
        Public Property Xml端末Level As String
        Public Property Xml担当Level As String
        Public Property XmlメンテMode As String
        Public Property Xml実行チェック As String
        Public Property XmlSuperPassWord As String
        Public Property XmlPrintNo As String
        Public Property Xml検索 As String
        Public Property Xml処理店舗 As String
        Public Property Xml週開始曜日 As String
        Public Property Xmlプリンター As String
        Public Property Xml合計検証 As String
        Public Property Xml複数実行 As String
        Public Property Xml履歴実行 As String
        Public Property XmlMATE As String
        Public Property Xml発仕分配 As String
        Public Property Xml伝票変更Pass As String
        Public Property Xml伝票削除Pass As String
        Public Property Xml下代表示 As String
    End Class

    Public Class mclsCommDB
        Private Const C_SETTING As String = "Setting.xml"

        Public mstrPATH As String
        Public Xml初期設定 As New cls初期設定
        Public gintSYS_TYPE As Integer
        Public mcnnMate As New OracleConnection
        Public mcmdMate As New OracleCommand
        Public mintSYSDATE As Integer
        Public mintSYSDATE_Time As Integer

        Private mxdcSetting As XDocument

        ' Loads Setting.xml from mstrPATH; False when it is missing or unreadable.
        Public Function pfc共通開始(ByVal frm As Form) As Boolean
            Try
                mxdcSetting = XDocument.Load(Path.Combine(mstrPATH, C_SETTING))
                For Each prp In GetType(cls初期設定).GetProperties()
                    prp.SetValue(Xml初期設定, mxdcSetting.Root.Element(prp.Name.Substring(3))?.Value)
                Next
                gintSYS_TYPE = CInt(Val(mxdcSetting.Root.Element("SYS_TYPE")?.Value))
            Catch ex As Exception
                Return False
            End Try
            Return True
        End Function

        ' Writes Xml初期設定 back to Setting.xml.
        Public Sub psb共通終了()
            For Each prp In GetType(cls初期設定).GetProperties()
                If prp.GetValue(Xml初期設定) IsNot Nothing Then
                    mxdcSetting.Root.SetElementValue(prp.Name.Substring(3), prp.GetValue(Xml初期設定))
                End If
            Next
            mxdcSetting.Save(Path.Combine(mstrPATH, C_SETTING))
        End Sub

        Public Function pfcDBOpen() As Boolean
            Try
                mcnnMate.ConnectionString = Xml初期設定.Xmlオラクル
                mcnnMate.Open()
            Catch ex As Exception
                Return False
            End Try
            Return True
        End Function

        Public Sub pfcGetSysdate()
            Dim dtmNow As Date = fncQuery(mcnnMate, "SELECT LOCALTIMESTAMP").Rows(0)(0)

            mintSYSDATE = CInt(dtmNow.ToString("yyyyMMdd"))
            mintSYSDATE_Time = CInt(dtmNow.ToString("HHmmss"))
        End Sub
    End Class

    ' The queries of the stand-in classes, each value passed as a parameter.
    Friend Module modQuery

        ' Runs strSQL with its parameters :p1, :p2 ... taken from values in that order.
        Friend Function fncQuery(ByVal cnn As OracleConnection, ByVal strSQL As String, ByVal ParamArray values() As Object) As DataTable
            Dim cmd As New OracleCommand With {.CommandText = strSQL, .Connection = cnn}
            Dim dtbRows As New DataTable

            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("p" & (i + 1), values(i))
            Next
            dtbRows.Load(cmd.ExecuteReader())
            Return dtbRows
        End Function

        ' Refills dtb's CD and NM rows with a master's codes and names of the company, in code order.
        Friend Function fncIndex_Get(ByVal cnn As OracleConnection, ByVal strTable As String, ByVal intKaisya As Integer, ByVal dtb As DataTable) As Boolean
            dtb.Rows.Clear()
            For Each row As DataRow In fncQuery(cnn, "SELECT CD, NM FROM " & strTable & " WHERE KAISYA = :p1 ORDER BY CD", intKaisya).Rows
                dtb.Rows.Add(row("CD"), row("NM"))
            Next
            Return True
        End Function

        ' The name of a master's code of the company; Nothing when there is none.
        Friend Function fncName_Get(ByVal cnn As OracleConnection, ByVal strTable As String, ByVal intKaisya As Integer, ByVal lngCD As Long) As String
            Dim dtbRows As DataTable = fncQuery(cnn, "SELECT NM FROM " & strTable & " WHERE KAISYA = :p1 AND CD = :p2", intKaisya, lngCD)

            If dtbRows.Rows.Count = 0 Then Return Nothing
            Return dtbRows.Rows(0)("NM").ToString
        End Function

    End Module

End Namespace
