Namespace Global._Velbelor.CptTool

    ''' <summary>The CPT points, all checked; OK calculates the checked ones, Cancel nothing.</summary>
    Public Class frmBatchCalculation
        Inherits Form

        ''' <summary>
        ''' With CheckOnClick, a single click toggles an item's check box without selecting the item
        ''' first.
        ''' </summary>
        Friend WithEvents lstPoints As New CheckedListBox With {.Name = "lstPoints", .Dock = DockStyle.Fill, .CheckOnClick = True}
        Friend WithEvents btnOK As New Button With {.Name = "btnOK", .Text = "OK", .DialogResult = DialogResult.OK}
        Friend WithEvents btnCancel As New Button With {.Name = "btnCancel", .Text = "Cancel", .DialogResult = DialogResult.Cancel}

        Public Sub New(ByVal lPoints As IEnumerable(Of String))
            Text = "Batch Calculation"
            For Each sPoint As String In lPoints
                ' Each point is added already checked, so pressing OK without changes calculates
                ' every point passed in.
                lstPoints.Items.Add(sPoint, True)
            Next
            Dim pnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True}
            ' Because the flow runs right to left, Cancel sits at the right edge and OK sits to
            ' its left.
            pnlButtons.Controls.AddRange({btnCancel, btnOK})
            Controls.Add(lstPoints)
            Controls.Add(pnlButtons)
            ' Enter triggers OK and Esc triggers Cancel, and each button's DialogResult closes the
            ' dialog with that result.
            AcceptButton = btnOK
            CancelButton = btnCancel
        End Sub

        Public ReadOnly Property CheckedPoints As List(Of String)
            Get
                ' Only strings are added in the constructor, so the cast holds; callers must read
                ' this before the form is disposed.
                Return lstPoints.CheckedItems.Cast(Of String)().ToList()
            End Get
        End Property
    End Class

End Namespace
