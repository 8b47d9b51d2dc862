' Stand-in for the suite's department master class clsBUMON, reading BUMON of the stand-in database.
Imports System.Data.OracleClient
Imports clsCommDB

Namespace clsBUMON

    Public Class mclsBUMON
        Public mcnnMate As OracleConnection
        Public mobjcommDB As mclsCommDB
        Public mintKaisya As Integer

        Public Function fncSQL_DataTable_Index_Get(ByVal dtb As DataTable) As Boolean
            Return fncIndex_Get(mcnnMate, "BUMON", mintKaisya, dtb)
        End Function
    End Class

End Namespace
