' Stand-in for the SATO label printer's ActiveX control (a device's control; there is no COM here):
' it opens a printer of the system's list and, for each label, writes what it would print to
' MT0320_SATO.txt in the system's temporary folder; a label that can't be written there is the
' printer's output error.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.IO

Namespace AxMLMECONTROLLib

    Public Class AxMLmeControl
        Inherits Control
        Implements ISupportInitialize

        Private Const C_ERR_PORT As Integer = 1
        Private Const C_ERR_OUTPUT As Integer = 2

        Public Property OcxState As AxHost.State
        Public Property LayoutFile As String
        Public Property Protocol As MLMECONTROLLib.Protocols
        Public Property Setting As String
        Public Property OutCut As MLMECONTROLLib.OutCuts
        Public Property MultiCut As Integer
        Public Property Offset As String

        ' The label laid out by clsLabelTag.typeSATO: each field's value by name, and the copies.
        Public ReadOnly Fields As New Dictionary(Of String, String)
        Public Copies As Integer

        Private mstrPrinter As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' 0 when Setting is "DRV:" and the name of a printer in the system's list.
        Public Function OpenPort(ByVal intPort As Integer) As Integer
            mstrPrinter = PrinterSettings.InstalledPrinters.Cast(Of String).FirstOrDefault(Function(strName) "DRV:" & strName = Setting)
            Return If(mstrPrinter Is Nothing, C_ERR_PORT, 0)
        End Function

        Public Function Output() As Integer
            Dim strLabel As String = "PRINTER=" & mstrPrinter & vbLf & "LAYOUT=" & LayoutFile & vbLf & "COPIES=" & Copies & vbLf &
                                     String.Concat(Fields.Select(Function(fld) fld.Key & "=" & fld.Value & vbLf)) & vbLf

            If mstrPrinter Is Nothing Then Return C_ERR_PORT
            Try
                File.AppendAllText(Path.Combine(Path.GetTempPath(), "MT0320_SATO.txt"), strLabel)
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
                Return C_ERR_OUTPUT
            End Try
            Return 0
        End Function

        Public Sub ClosePort()
            mstrPrinter = Nothing
        End Sub
    End Class

End Namespace
