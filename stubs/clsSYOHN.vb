' Stand-in for the suite's product master class clsSYOHN, reading SYOHN of the stand-in database:
' a product's common row is store 0, and a store may hold its own row of it.
Imports System.Data.OracleClient
Imports clsCommDB

Namespace clsSYOHN

    Public Structure typeSYOHN
        Public mintKAISYA As Integer
        Public mintTENPO As Integer
        Public mlngCD As Long
        Public mintDELDATE As Integer
        Public mstrNM As String
        Public mintBUMON As Integer
        Public mintSIIRE As Integer
        Public mintMAKER As Integer
        Public mdecTEIKA As Decimal
        Public mdecUKIN As Decimal
        Public mdecUKINS As Decimal
        Public mdecDKIN As Decimal
        Public mdecDKINS As Decimal
        Public mstrHINBAN As String
        Public mstrCOLOR As String
        Public mstrSSIZE As String
        Public mintCOLONO As Integer
    End Structure

    Public Class mclsSYOHN
        Public mcnnMate As OracleConnection
        Public mobjcommDB As mclsCommDB
        Public mintSyohnTenpoLock As Integer
        Public mudtSYOHN() As typeSYOHN

        ' The products of a company for a store that also meet strWhere (its value is :p3): each
        ' product's row of that store, else its common row of store 0. With the store lock (1) the
        ' stores have no prices of their own, so the common rows alone.
        Friend Shared Function fncTenpo_Rows(ByVal cnn As OracleConnection, ByVal intKaisya As Integer, ByVal intTenpo As Integer, ByVal intLock As Integer, ByVal strWhere As String, ByVal objValue As Object) As DataTable
            If intLock = 1 Then intTenpo = 0
            Return fncQuery(cnn, "SELECT * FROM SYOHN S WHERE KAISYA = :p1 AND (TENPO = :p2 OR TENPO = 0 AND NOT EXISTS " &
                            "(SELECT 1 FROM SYOHN T WHERE T.KAISYA = S.KAISYA AND T.CD = S.CD AND T.TENPO = :p2)) AND " & strWhere & " ORDER BY CD",
                            intKaisya, intTenpo, objValue)
        End Function

        ' The product mudtSYOHN(0).mlngCD of its company for its store; False when there is none.
        Public Function fnc商品_get() As Boolean
            With mudtSYOHN(0)
                Dim dtbRows As DataTable = fncTenpo_Rows(mcnnMate, .mintKAISYA, .mintTENPO, mintSyohnTenpoLock, "CD = :p3", .mlngCD)
                If dtbRows.Rows.Count = 0 Then Return False
                Dim row As DataRow = dtbRows.Rows(0)
                .mintDELDATE = row("DELDATE")
                .mstrNM = row("NM").ToString
                .mintBUMON = row("BUMON")
                .mintSIIRE = row("SIIRE")
                .mintMAKER = row("MAKER")
                .mdecTEIKA = row("TEIKA")
                .mdecUKIN = row("UKIN")
                .mdecUKINS = row("UKINS")
                .mdecDKIN = row("DKIN")
                .mdecDKINS = row("DKINS")
                .mstrHINBAN = row("HINBAN").ToString
                .mstrCOLOR = row("COLOR").ToString
                .mstrSSIZE = row("SSIZE").ToString
                .mintCOLONO = row("COLONO")
            End With
            Return True
        End Function
    End Class

End Namespace
