' Stand-in for the suite's store master class clsTENPO, reading TENPO of the stand-in database.
Imports System.Data.OracleClient
Imports clsCommDB

Namespace clsTENPO

    Public Class mclsTENPO
        Public mcnnMate As OracleConnection
        Public mobjcommDB As mclsCommDB
        Public mintKAISYA As Integer

        Public Function fncSQL_DataTable_Index_Get(ByVal dtb As DataTable) As Boolean
            Return fncIndex_Get(mcnnMate, "TENPO", mintKAISYA, dtb)
        End Function
    End Class

End Namespace
