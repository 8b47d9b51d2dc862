' Stand-in for the suite's second product picker frmMT2_SYOHN_GET: the picker of frmSYOHN_SELECT,
' handed the connection itself, listing colour and size too, each by name or by code.
Imports System.Data.OracleClient
Imports clsCommDB

Namespace frmMT2_SYOHN_GET

    Public Class mFrmMT2_SYOHN_GET
        Inherits frmSYOHN_SELECT.mFrmSYOHN_SELECT

        Public mcnnMate As OracleConnection
        Public mobjCmn As mclsCommDB
        Public mblnInColorNameType As Boolean
        Public mblnInSizeNameType As Boolean
        Public mlngOutCD As Long

        Protected Overrides Function fncConnection() As OracleConnection
            Return mcnnMate
        End Function

        Protected Overrides Function fncColumns() As String()
            Return MyBase.fncColumns().Concat({If(mblnInColorNameType, "COLOR", "COLONO"), If(mblnInSizeNameType, "SSIZE", "SIZENO")}).ToArray()
        End Function

        Protected Overrides Sub subPick(ByVal intRow As Integer)
            MyBase.subPick(intRow)
            mlngOutCD = mudtOutSYOHN(0).lngCD
        End Sub
    End Class

End Namespace
