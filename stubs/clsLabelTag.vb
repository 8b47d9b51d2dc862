' Stand-in for the suite's label library clsLabelTag: typeSATO lays a tag's data out on the label
' printer's control through the layout file the control holds. A layout here is plain text: a first
' line saying what it is, then the names of the fields it prints, one a line (README).
Imports System.IO

Namespace clsLabelTag

    Public Class typeSATO

        Public Structure Item
            Public strNM As String
            Public strBUMON_NM As String
            Public strSIIRE_NM As String
            Public strMAKER_NM As String
            Public strCOLOR_NM As String
            Public strSIZE_NM As String
            Public strHINBAN As String
            Public intBUMON As Integer
            Public intTENPO As Integer
            Public intSIIRE As Integer
            Public intMAKER As Integer
            Public intCOLONO As Integer
            Public intMAISUU As Integer
            Public decUKINS As Decimal
            Public decTEIKA As Decimal
            Public decUKIN As Decimal
            Public decDKINS As Decimal
            Public decDKIN As Decimal
            Public lngJAN As Long
            Public lngJAN2 As Long
        End Structure

        Private Const C_ERR_LAYOUT As Integer = 1    'レイアウトが読めない
        Private Const C_ERR_FIELD As Integer = 2     'Item にない項目

        Private ReadOnly mctlLabel As AxMLMECONTROLLib.AxMLmeControl

        Public Sub New(ByVal ctlLabel As AxMLMECONTROLLib.AxMLmeControl)
            mctlLabel = ctlLabel
        End Sub

        ' Gives the control each field the layout names, by the Item field of that name without its
        ' type prefix (JAN is lngJAN), and intMAISUU as the copies. lngJAN2 is the barcode laid out.
        Public Function SetItemData(ByRef udtItem As Item) As Integer
            Dim strNames As IEnumerable(Of String)

            udtItem.lngJAN2 = udtItem.lngJAN
            mctlLabel.Fields.Clear()
            Try
                strNames = File.ReadAllLines(mctlLabel.LayoutFile).Skip(1).Select(Function(strLine) strLine.Trim).Where(Function(strLine) strLine <> "")
            Catch ex As Exception
                Return C_ERR_LAYOUT
            End Try
            For Each strName As String In strNames
                Dim fld As Reflection.FieldInfo = GetType(Item).GetFields().FirstOrDefault(Function(f) f.Name.Substring(3) = strName)
                If fld Is Nothing Then
                    mctlLabel.Fields.Clear()
                    Return C_ERR_FIELD
                End If
                mctlLabel.Fields(strName) = Convert.ToString(fld.GetValue(udtItem))
            Next
            mctlLabel.Copies = udtItem.intMAISUU
            Return 0
        End Function
    End Class

End Namespace
