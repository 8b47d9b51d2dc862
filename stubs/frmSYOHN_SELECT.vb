' Stand-in for the suite's product picker frmSYOHN_SELECT: the products of a company for a store
' (the store's own rows, else the common ones, as clsSYOHN reads them), narrowed by name or code.
Imports System.Data.OracleClient
Imports clsCommDB

Namespace frmSYOHN_SELECT

    Public Structure typeOutSYOHN
        Public lngCD As Long
    End Structure

    Public Class mFrmSYOHN_SELECT
        Inherits Form

        Public CommDB As mclsCommDB
        Public mintInKaisya As Integer
        Public mintInTENPO As Integer
        Public mblnMultiSelect As Boolean
        Public mbln初期表示 As Boolean
        Public mblnTaxMode As Boolean
        Public mintSyohnTenpoLock As Integer
        Public mblnOutFlag As Boolean
        Public mudtOutSYOHN(0) As typeOutSYOHN

        Private ReadOnly txtFind As New TextBox With {.Location = New Point(8, 8), .Width = 300}
        Private ReadOnly btnFind As New Button With {.Text = "検索", .Location = New Point(316, 6)}
        Private ReadOnly dgvList As New DataGridView With {.Location = New Point(8, 40), .Size = New Size(560, 380), .ReadOnly = True,
            .AllowUserToAddRows = False, .MultiSelect = False, .RowHeadersVisible = False,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}

        Public Sub New()
            Text = "商品検索"
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(576, 428)
            Controls.AddRange({txtFind, btnFind, dgvList})
            AddHandler btnFind.Click, Sub() subList()
            AddHandler dgvList.CellDoubleClick, Sub(sender, e) If e.RowIndex >= 0 Then subPick(e.RowIndex)
        End Sub

        ' With mbln初期表示 the list is shown at once; otherwise it stays empty until a search.
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            If mbln初期表示 Then subList()
        End Sub

        Protected Overridable Function fncConnection() As OracleConnection
            Return CommDB.mcnnMate
        End Function

        ' The columns listed: code, name and selling price.
        Protected Overridable Function fncColumns() As String()
            Return {"CD", "NM", "UKINS"}
        End Function

        Private Sub subList()
            Dim dtbRows As DataTable = clsSYOHN.mclsSYOHN.fncTenpo_Rows(fncConnection(), mintInKaisya, mintInTENPO, mintSyohnTenpoLock,
                "(NM LIKE :p3 OR CAST(CD AS VARCHAR(20)) LIKE :p3)", "%" & txtFind.Text & "%")

            dgvList.DataSource = dtbRows.DefaultView.ToTable(False, fncColumns())
        End Sub

        Protected Overridable Sub subPick(ByVal intRow As Integer)
            mblnOutFlag = True
            mudtOutSYOHN(0).lngCD = CLng(dgvList.Rows(intRow).Cells("CD").Value)
            Close()
        End Sub

        ' Enter searches from the box and picks in the list; Esc closes with nothing picked.
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If keyData = Keys.Enter AndAlso ActiveControl Is txtFind Then
                subList()
                Return True
            ElseIf keyData = Keys.Enter AndAlso dgvList.CurrentRow IsNot Nothing Then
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
