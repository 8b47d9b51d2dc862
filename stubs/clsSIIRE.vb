' Stand-in for the suite's supplier master class clsSIIRE, reading SIIRE of the stand-in database.
Imports System.Data.OracleClient
Imports clsCommDB

Namespace clsSIIRE

    Public Class mclsSIIRE
        Public mcnnMate As OracleConnection
        Public mobjcommDB As mclsCommDB
        Public mintKAISYA As Integer
        Public mintCD As Integer
        Public mstrSIIRE_Name As String

        ' The name of supplier mintCD; False when there is none.
        Public Function fncSIIRE_Check() As Boolean
            mstrSIIRE_Name = fncName_Get(mcnnMate, "SIIRE", mintKAISYA, mintCD)
            Return mstrSIIRE_Name IsNot Nothing
        End Function
    End Class

End Namespace
