' Stand-in for the suite's master search dialog frmMASTER_GET: lists the codes and names of a master
' of the company, within up to two code ranges, and hands back the one picked.
Imports System.Data.OracleClient
Imports clsCommDB

Namespace frmMASTER_GET

    Public Class mfrmMASTER_GET
        Inherits Form

        Public mcnnMate As OracleConnection
        Public mobjCmn As mclsCommDB
        Public mintInMaster As Integer
        Public mintInKaisya As Integer
        Public mblnInCond1_Flag As Boolean
        Public mstrInCond1_Name As String
        Public mlngInCond1_From As Long
        Public mlngInCond1_To As Long
        Public mblnInCond2_Flag As Boolean
        Public mstrInCond2_Name As String
        Public mlngInCond2_From As Long
        Public mlngInCond2_To As Long
        Public mblnOutFlag As Boolean
        Public mlngOutCD As Long
        Public mstrOutNM As String

        Private ReadOnly lblCond As New Label With {.Dock = DockStyle.Top, .Height = 24}
        Private ReadOnly dgvList As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
            .MultiSelect = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect,
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}

        Public Sub New()
            Text = "マスター検索"
            StartPosition = FormStartPosition.CenterScreen
            Size = New Size(400, 475)
            Controls.AddRange({dgvList, lblCond})
            AddHandler dgvList.CellDoubleClick, Sub(sender, e) If e.RowIndex >= 0 Then subPick(e.RowIndex)
        End Sub

        ' The masters this screen asks for: 5 departments, 14 staff, 22 customers.
        Private Function fncTable() As String
            Select Case mintInMaster
                Case 5 : Return "BUMON"
                Case 14 : Return "TANTO"
                Case 22 : Return "KMF"
            End Select
            Return Nothing
        End Function

        ' Each showing starts afresh with the master and conditions set for it.
        Public Shadows Function ShowDialog() As DialogResult
            Dim lngFrom1 As Long = If(mblnInCond1_Flag, mlngInCond1_From, Long.MinValue)
            Dim lngTo1 As Long = If(mblnInCond1_Flag, mlngInCond1_To, Long.MaxValue)
            Dim lngFrom2 As Long = If(mblnInCond2_Flag, mlngInCond2_From, Long.MinValue)
            Dim lngTo2 As Long = If(mblnInCond2_Flag, mlngInCond2_To, Long.MaxValue)

            mblnOutFlag = False
            lblCond.Text = If(mblnInCond1_Flag, mstrInCond1_Name & " " & mlngInCond1_From & " ～ " & mlngInCond1_To & "   ", "") &
                           If(mblnInCond2_Flag, mstrInCond2_Name & " " & mlngInCond2_From & " ～ " & mlngInCond2_To, "")
            dgvList.DataSource = Nothing
            If fncTable() IsNot Nothing Then
                dgvList.DataSource = fncQuery(mcnnMate, "SELECT CD AS コード, NM AS 名称 FROM " & fncTable() &
                    " WHERE KAISYA = :p1 AND CD BETWEEN :p2 AND :p3 AND CD BETWEEN :p4 AND :p5 ORDER BY CD",
                    mintInKaisya, lngFrom1, lngTo1, lngFrom2, lngTo2)
            End If
            Return MyBase.ShowDialog()
        End Function

        Private Sub subPick(ByVal intRow As Integer)
            mblnOutFlag = True
            mlngOutCD = CLng(dgvList.Rows(intRow).Cells(0).Value)
            mstrOutNM = dgvList.Rows(intRow).Cells(1).Value.ToString
            Close()
        End Sub

        ' Enter picks the current row; Esc closes with nothing picked.
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If keyData = Keys.Enter AndAlso dgvList.CurrentRow IsNot Nothing Then
                subPick(dgvList.CurrentRow.Index)
                Return True
            ElseIf keyData = Keys.Escape Then
                Close()
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function
    End Class

End Namespace
