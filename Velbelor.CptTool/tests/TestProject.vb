' The add-in keeps Shared state, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>A CPT project made from CptProjectTables.sql, and the host's rules object on one of its tables.</summary>
Friend Class TestProject
    Friend ReadOnly Database As DAO.Database = BelleliaHost.Host.OpenProject(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".db"))

    ''' <summary>Two points with CPT readings and two description rows.</summary>
    Friend Shared Function WithReadings() As TestProject
        Dim oProject As New TestProject
        oProject.Execute("INSERT INTO POINT (PointID, Elevation) VALUES ('CPT1', 10), ('CPT2', 20)")
        oProject.Execute("INSERT INTO CPT_DATA (PointID, Depth, Corrected_Depth, Qc, Fs, U2) VALUES ('CPT1', 1, NULL, 2, 0.04, 0.1), ('CPT1', 2, 1.9, 10, 0.05, NULL), ('CPT1', 3, NULL, 0, 0.05, 0), ('CPT2', 1, NULL, 6, 0.3, 0)")
        oProject.Execute("INSERT INTO CPT_DESC_CONSISTENCY (Description, Consistency, Rf_Min, Rf_Max, Qc_Min, Qc_Max) VALUES ('Clay', 'Soft', 1.5, NULL, NULL, 5), ('Sand', 'Dense', NULL, 1.5, 5, NULL), ('Peat', 'Firm', NULL, NULL, NULL, NULL)")
        Return oProject
    End Function

    Friend Sub Execute(ByVal sSql As String)
        Database.Execute(sSql)
    End Sub

    ''' <summary>The rows the SQL selects: fields joined by ",", rows by ";", NULL as "".</summary>
    Friend Function Query(ByVal sSql As String) As String
        Dim rsData As DAO.Recordset = Database.OpenRecordset(sSql)
        Dim lRows As New List(Of String)
        Do While Not rsData.EOF
            lRows.Add(String.Join(",", Enumerable.Range(0, rsData.Fields.Count).Select(Function(i) Convert.ToString(rsData.Fields(i).Value, Globalization.CultureInfo.InvariantCulture))))
            rsData.MoveNext()
        Loop
        Return String.Join(";", lRows)
    End Function

    Friend Function Rules(ByVal sTable As String, ByVal sProcedure As String, Optional ByVal sWhere As String = Nothing) As BelleliaHost.Rules
        Return New BelleliaHost.Rules With {.ProcedureName = sProcedure, .CurrentProject = Database, .GridData = New BelleliaHost.GridData(Database, sTable, sWhere)}
    End Function

    ''' <summary>Runs the procedure as the host does, through Velbelor.CptTool.clsMain.StartClass.</summary>
    Friend Function Run(ByVal sTable As String, ByVal sProcedure As String, Optional ByVal sWhere As String = Nothing) As BelleliaHost.Rules
        Dim oRules As BelleliaHost.Rules = Rules(sTable, sProcedure, sWhere)
        Assert.True(BelleliaHost.Host.Run(oRules), oRules.ErrorMessage)
        Return oRules
    End Function

    ''' <summary>Does the action on the first window that opens, on this thread, while the command waits for it.</summary>
    Friend Shared Sub WhenWindowOpens(ByVal oAction As Action(Of Form))
        Dim tmrWait As New Timer With {.Interval = 100}
        AddHandler tmrWait.Tick, Sub()
                                     If Application.OpenForms.Count = 0 Then Exit Sub
                                     tmrWait.Dispose()
                                     Dim frmOpen As Form = Application.OpenForms(0)
                                     Try
                                         oAction(frmOpen)
                                     Catch
                                         frmOpen.Close()
                                     End Try
                                 End Sub
        tmrWait.Start()
    End Sub

    Friend Shared Function Control(Of T As Control)(ByVal frmOpen As Form, ByVal sName As String) As T
        Return CType(frmOpen.Controls.Find(sName, True)(0), T)
    End Function
End Class
