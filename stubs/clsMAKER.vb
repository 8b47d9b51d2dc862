' Stand-in for the suite's maker master class clsMAKER, reading MAKER of the stand-in database.
Imports System.Data.OracleClient
Imports clsCommDB

Namespace clsMAKER

    Public Class mclsMAKER
        Public mcnnMate As OracleConnection
        Public mobjcommDB As mclsCommDB
        Public mintKaisya As Integer
        Public mintCd As Integer
        Public mstrMaker_Name As String

        ' The name of maker mintCd; False when there is none.
        Public Function fncMaker_Check() As Boolean
            mstrMaker_Name = fncName_Get(mcnnMate, "MAKER", mintKaisya, mintCd)
            Return mstrMaker_Name IsNot Nothing
        End Function

        Public Function fncSQL_DataTable_Index_Get(ByVal dtb As DataTable) As Boolean
            Return fncIndex_Get(mcnnMate, "MAKER", mintKaisya, dtb)
        End Function
    End Class

End Namespace
