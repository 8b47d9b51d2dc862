' Stand-in for the suite's customer master class clsKMF, reading KMF of the stand-in database.
Imports System.Data.OracleClient
Imports clsCommDB

Namespace clsKMF

    Public Structure typeKMF
        Public mstrNM As String
    End Structure

    Public Class mclsKMF
        Public mcnnMate As OracleConnection
        Public mobjcommDB As mclsCommDB
        Public mintKaisya As Integer
        Public mudtKMF(0) As typeKMF

        ' The customer lngCCD of mintKaisya into mudtKMF(0); False when there is none.
        Public Function fncGetByCCD(ByVal lngCCD As Long) As Boolean
            mudtKMF(0).mstrNM = fncName_Get(mcnnMate, "KMF", mintKaisya, lngCCD)
            Return mudtKMF(0).mstrNM IsNot Nothing
        End Function
    End Class

End Namespace
