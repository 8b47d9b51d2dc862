' Stand-in for the suite's staff master class clsTANTO, reading TANTO of the stand-in database.
Imports System.Data.OracleClient
Imports clsCommDB

Namespace clsTANTO

    Public Class mclsTANTO
        Public mcnnMate As OracleConnection
        Public mobjcommDB As mclsCommDB
        Public mintKAISYA As Integer
        Public mlngCD As Long
        Public mstrTANTO_Name As String
        Public mintPassWord As Integer
        Public mintLevel As Integer

        ' The staff member mlngCD: name, password (0 for none) and level; False when there is none.
        Public Function fncTANTO_Check() As Boolean
            Dim dtbRows As DataTable = fncQuery(mcnnMate, "SELECT NM, PASSWORD, TANTO_LEVEL FROM TANTO WHERE KAISYA = :p1 AND CD = :p2", mintKAISYA, mlngCD)

            If dtbRows.Rows.Count = 0 Then Return False
            mstrTANTO_Name = dtbRows.Rows(0)("NM").ToString
            mintPassWord = dtbRows.Rows(0)("PASSWORD")
            mintLevel = dtbRows.Rows(0)("TANTO_LEVEL")
            Return True
        End Function

        Public Function fncSQL_DataTable_Index_Get(ByVal dtb As DataTable) As Boolean
            Return fncIndex_Get(mcnnMate, "TANTO", mintKAISYA, dtb)
        End Function
    End Class

End Namespace
