' Stand-in for the suite's name and setting master class clsSNAME, reading SNAME of the stand-in
' database: a name and two values under a company, a main code and a sub code.
Imports System.Data.OracleClient
Imports clsCommDB

Namespace clsSNAME

    Public Structure typeSNAME
        Public mintKAISYA As Integer
        Public mintMAIN As Integer
        Public mlngSUB As Long
        Public mdecVALUE1 As Decimal
        Public mdecVALUE2 As Decimal
    End Structure

    Public Class mclsSNAME
        Public mcnnMate As OracleConnection
        Public mobjcommDB As mclsCommDB
        Public mudtSNAME(0) As typeSNAME
        Public mintKaisya As Integer
        Public mintMain As Integer
        Public mlngSub As Long
        Public mstrSname_Name As String

        Private Function fncRow(ByVal intKaisya As Integer, ByVal intMain As Integer, ByVal lngSub As Long) As DataRow
            Dim dtbRows As DataTable = fncQuery(mcnnMate, "SELECT NM, VALUE1, VALUE2 FROM SNAME WHERE KAISYA = :p1 AND MAIN = :p2 AND SUB = :p3", intKaisya, intMain, lngSub)

            Return dtbRows.Rows.Cast(Of DataRow).FirstOrDefault()
        End Function

        ' The values of mudtSNAME(0)'s company, main and sub code into that slot; False when there is none.
        Public Function fncその他名_get() As Boolean
            With mudtSNAME(0)
                Dim row As DataRow = fncRow(.mintKAISYA, .mintMAIN, .mlngSUB)
                If row Is Nothing Then Return False
                .mdecVALUE1 = row("VALUE1")
                .mdecVALUE2 = row("VALUE2")
            End With
            Return True
        End Function

        ' The name of mintKaisya, mintMain and mlngSub into mstrSname_Name ("" when there is none).
        Public Function fncSname_Check() As Boolean
            Dim row As DataRow = fncRow(mintKaisya, mintMain, mlngSub)

            mstrSname_Name = If(row Is Nothing, "", row("NM").ToString)
            Return row IsNot Nothing
        End Function
    End Class

End Namespace
