''' <summary>
''' The account lookup dialog that HelpShow opens: the accounts of GLChrtAcct in code order, with
''' the row of the value passed in selected. A double-click or Enter picks the current row;
''' Escape or closing keeps the value passed in.
''' </summary>
Public Class AcctHelp
    Inherits Form

    Public Picked As String
    Private WithEvents GridAcct As New DataGridView

    Public Sub New(ByVal value As String)
        Picked = value
        Text = "Accounts"
        StartPosition = FormStartPosition.CenterScreen
        Size = New Size(520, 420)
        With GridAcct
            .Dock = DockStyle.Fill
            .ReadOnly = True
            .AllowUserToAddRows = False
            .MultiSelect = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .DataSource = getdata(dsnCompType, dsnCompStr, "select acctcode, acctdesc from GLChrtAcct order by acctcode")
        End With
        Controls.Add(GridAcct)
    End Sub

    Private Sub AcctHelp_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        GridAcct.Columns(1).Width = 300
        For Each row As DataGridViewRow In GridAcct.Rows
            If row.Cells(0).Value.ToString = Trim(Picked) Then GridAcct.CurrentCell = row.Cells(0)
        Next
    End Sub

    Private Sub PickRow()
        If GridAcct.CurrentRow IsNot Nothing Then Picked = GridAcct.CurrentRow.Cells(0).Value.ToString
        Close()
    End Sub

    Private Sub GridAcct_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GridAcct.CellDoubleClick
        If e.RowIndex >= 0 Then PickRow()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Select Case keyData
            Case Keys.Enter
                PickRow()
                Return True
            Case Keys.Escape
                Close()
                Return True
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

End Class
