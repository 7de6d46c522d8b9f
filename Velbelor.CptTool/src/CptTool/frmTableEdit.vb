Imports VelbelorCommon

Namespace Global._Velbelor.CptTool

    ''' <summary>
    ''' The rows of a project table in a grid, BelleliaRecID hidden. OK writes the added, changed
    ''' and deleted rows back; Cancel writes nothing.
    ''' </summary>
    Public Class frmTableEdit
        Inherits Form

        Private ReadOnly msTable As String
        Private ReadOnly mRecHandle As clsDgComDataAccessDAO
        ''' <summary>
        ''' Holds the selected rows that the grid is bound to; grid edits set each row's RowState,
        ''' which SaveChanges reads.
        ''' </summary>
        Private ReadOnly mdtRows As DataTable

        ' Rows are added by the Add Row button: typing into the grid's own new row fails under Mono.
        Friend WithEvents dgvRows As New DataGridView With {.Name = "dgvRows", .Dock = DockStyle.Fill, .AllowUserToAddRows = False}
        Friend WithEvents btnAddRow As New Button With {.Name = "btnAddRow", .Text = "Add Row"}
        Friend WithEvents btnOK As New Button With {.Name = "btnOK", .Text = "OK", .DialogResult = DialogResult.OK}
        Friend WithEvents btnCancel As New Button With {.Name = "btnCancel", .Text = "Cancel", .DialogResult = DialogResult.Cancel}

        ''' <summary>Shows the rows of the table that the WHERE clause selects and, on OK, saves the changes.</summary>
        Public Shared Sub EditTable(ByVal oRecHandle As clsDgComDataAccessDAO, ByVal sTable As String, ByVal sWhere As String, ByVal ParamArray vValues() As Object)
            ' SaveChanges runs after the dialog closes but before Using disposes the form, so
            ' mdtRows is still available.
            Using frmEdit As New frmTableEdit(oRecHandle, sTable, sWhere, vValues)
                If frmEdit.ShowDialog() = DialogResult.OK Then frmEdit.SaveChanges()
            End Using
        End Sub

        Private Sub New(ByVal oRecHandle As clsDgComDataAccessDAO, ByVal sTable As String, ByVal sWhere As String, ByVal vValues() As Object)
            msTable = sTable
            mRecHandle = oRecHandle
            ' sWhere must carry its own leading space and WHERE keyword; the project filter is
            ' then added, and vValues fill the ? placeholders in order.
            mdtRows = oRecHandle.RunSelectFnDT(clsDgCom.AddBelleliaProjectIDInSqlWhere(" SELECT * FROM " & sTable & sWhere), vValues)
            Text = sTable
            Size = New Drawing.Size(800, 400)
            Dim pnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True}
            ' Right to left puts Cancel rightmost, then OK, then Add Row.
            pnlButtons.Controls.AddRange({btnCancel, btnOK, btnAddRow})
            Controls.Add(dgvRows)
            Controls.Add(pnlButtons)
            AcceptButton = btnOK
            CancelButton = btnCancel
            ' Binding comes last, and the DataBindingComplete it raises hides the id column.
            dgvRows.DataSource = mdtRows
        End Sub

        Private Sub dgvRows_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles dgvRows.DataBindingComplete
            ' The table must have a BelleliaRecID column; this lookup, and SaveChanges's updates
            ' and deletes, depend on it.
            dgvRows.Columns("BelleliaRecID").Visible = False
        End Sub

        Private Sub btnAddRow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddRow.Click
            ' The new row gets RowState Added, and its BelleliaRecID is left out of the INSERT.
            mdtRows.Rows.Add(mdtRows.NewRow())
        End Sub

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            ' Commits the cell being typed in and the current row to the DataTable before
            ' ShowDialog returns; otherwise that last edit would be missing from the RowState that
            ' SaveChanges reads.
            dgvRows.EndEdit()
            BindingContext(mdtRows).EndCurrentEdit()
        End Sub

        Private Sub SaveChanges()
            ' One field list, in one order, serves as both the column list and the values, so the
            ' placeholders line up.
            Dim sFields As String() = (From oColumn As DataColumn In mdtRows.Columns Where oColumn.ColumnName <> "BelleliaRecID" Select oColumn.ColumnName).ToArray()
            For Each oRow As DataRow In mdtRows.Rows
                Dim vValues As New List(Of Object)
                Select Case oRow.RowState
                    Case DataRowState.Added
                        vValues.AddRange(sFields.Select(Function(sField) oRow(sField)))
                        ' For fields A and B, this builds "(A, B) VALUES (?, ?)"; Unchanged rows
                        ' match no case and are skipped.
                        mRecHandle.RunExecute(" INSERT INTO " & msTable & " (" & String.Join(", ", sFields) & ") VALUES (" &
                                              String.Join(", ", sFields.Select(Function(sField) "?")) & ")", vValues.ToArray())
                    Case DataRowState.Modified
                        vValues.AddRange(sFields.Select(Function(sField) oRow(sField)))
                        ' The id is added last to match the final ? in the WHERE clause.
                        vValues.Add(oRow("BelleliaRecID"))
                        Dim sSql As String = " UPDATE " & msTable & " SET " & String.Join(", ", sFields.Select(Function(sField) sField & " = ?")) & " WHERE BelleliaRecID = ?"
                        mRecHandle.RunExecute(clsDgCom.AddBelleliaProjectIDInSqlWhere(sSql), vValues.ToArray())
                    Case DataRowState.Deleted
                        Dim sSql As String = " DELETE FROM " & msTable & " WHERE BelleliaRecID = ?"
                        ' A deleted row's current values cannot be read, so the id comes from its
                        ' Original version.
                        mRecHandle.RunExecute(clsDgCom.AddBelleliaProjectIDInSqlWhere(sSql), oRow("BelleliaRecID", DataRowVersion.Original))
                End Select
            Next
        End Sub
    End Class

End Namespace
