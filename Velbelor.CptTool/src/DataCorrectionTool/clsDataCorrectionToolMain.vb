Imports VelbelorCommon

Namespace Global._Velbelor.DataCorrectionTool

    ''' <summary>The Data Correction Tool: the CPT readings of the points of the grid, to correct and save.</summary>
    Public Class clsDataCorrectionToolMain

        Public Sub DataCorrectionTool()
            ' This throws when the grid has no PointID field, before any data handle is opened.
            Dim lPoints As List(Of String) = _Velbelor.CptTool.clsMain.SelectedPointsFnL()
            Dim oRecHandle As New clsDgComDataAccessDAO
            oRecHandle.StartClass()
            Try
                ' Each point gets one ?: points A, B and C give "PointID IN (?, ?, ?)", with the
                ' values bound in the same order.
                _Velbelor.CptTool.frmTableEdit.EditTable(oRecHandle, _Velbelor.CptTool.clsCptTableFieldNames.Instance().CptDataTable,
                                                         " WHERE PointID IN (" & String.Join(", ", lPoints.Select(Function(sPoint) "?")) & ")",
                                                         lPoints.ToArray())
            Finally
                ' The handle this method opened is closed even if the dialog or the save throws.
                oRecHandle.CloseModVar()
            End Try
        End Sub

    End Class

End Namespace
