''' <summary>The CPT calculation through the save process, the belleLia events and the batch window.</summary>
Public Class SaveAndCalculationTests
    ''' <summary>
    ''' Values are rounded to six places so that floating-point noise in the computed columns cannot
    ''' change the joined string, and rows are ordered by BelleliaRecID so they come back in
    ''' insertion order; NULL columns come back as empty fields.
    ''' </summary>
    Private Const Results As String = "SELECT PointID, ROUND(Elevation, 6), ROUND(Qt, 6), ROUND(Rf, 6), Description, Consistency FROM CPT_DATA ORDER BY BelleliaRecID"
    ''' <summary>
    ''' These are the results for the WithReadings data. Elevation is the point elevation less the
    ''' reading's depth, or less Corrected_Depth where that is set: 10 − 1 = 9, 10 − 1.9 = 8.1, 20 −
    ''' 1 = 19. Rf matches Fs / Qc × 100, for example 0.04 / 2 × 100 = 2. The Qc 0 reading gets no
    ''' Rf and no class.
    ''' </summary>
    Private Const Calculated As String = "CPT1,9,2.02,2,Clay,Soft;CPT1,8.1,10,0.5,Sand,Dense;CPT1,7,0,,,;CPT2,19,6,5,Peat,Firm"

    <Fact>
    Public Sub UnknownProcedureFails()
        ' A bare project with no rows, so that only the unknown procedure name can make the run
        ' fail.
        Dim oRules As BelleliaHost.Rules = New TestProject().Rules("POINT", "NoSuchCommand")
        Assert.False(BelleliaHost.Host.Run(oRules))
        Assert.Contains("NoSuchCommand", oRules.ErrorMessage)
    End Sub

    <Fact>
    Public Sub CommandsAddTheAppDomainHandlersOnce()
        ' Two different commands run in turn, and each handler type must still hold exactly one
        ' clsMain handler, so repeated commands do not stack handlers.
        Dim oProject As TestProject = TestProject.WithReadings()
        oProject.Run("POINT", "Save")
        oProject.Run("CPT_DATA", "AfterUpdatingGrid")
        Assert.Equal({1, 1}, {AddInHandlers(GetType(ResolveEventHandler)), AddInHandlers(GetType(UnhandledExceptionEventHandler))})
    End Sub

    ''' <summary>The handlers of Velbelor.CptTool.clsMain that the AppDomain's private event fields of the type hold.</summary>
    Private Shared Function AddInHandlers(ByVal tHandler As Type) As Integer
        ' Reads every non-public instance field of AppDomain whose type is the given delegate type
        ' and skips the ones still Nothing. It then counts the invocation-list entries whose
        ' target is a clsMain, so a handler added twice counts 2.
        Return GetType(AppDomain).GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(oField) oField.FieldType Is tHandler) _
            .Select(Function(oField) CType(oField.GetValue(AppDomain.CurrentDomain), [Delegate])).Where(Function(oHandler) oHandler IsNot Nothing) _
            .Sum(Function(oHandler) oHandler.GetInvocationList().Count(Function(oEach) TypeOf oEach.Target Is Velbelor.CptTool.clsMain))
    End Function

    <Fact>
    Public Sub SaveOfAChangedElevationRecalculatesThatPoint()
        Dim oProject As TestProject = TestProject.WithReadings()
        Dim oRules As BelleliaHost.Rules = oProject.Rules("POINT", "Save", "PointID = 'CPT1'")
        ' Changes CPT1's elevation from 10 to 12 in the grid row the save reads.
        oRules.GridData.SetValue(1, "Elevation", "12")
        Assert.True(BelleliaHost.Host.Run(oRules), oRules.ErrorMessage)
        ' Only CPT1 is recalculated, to 12 − 1, 12 − 1.9 and 12 − 3. CPT2's calculated fields stay
        ' empty, so WithReadings stores no results until a calculation runs.
        Assert.Equal("CPT1,11,2.02,2,Clay,Soft;CPT1,10.1,10,0.5,Sand,Dense;CPT1,9,0,,,;CPT2,,,,,", oProject.Query(Results))
    End Sub

    <Fact>
    Public Sub SaveLeavesOrClearsResultsByTheElevationAndTheSuppressSetting()
        Dim oProject As TestProject = TestProject.WithReadings()
        ' Stale values in every row make it visible whether the save left, cleared or recalculated
        ' them.
        oProject.Execute("UPDATE CPT_DATA SET Elevation = 1, Qt = 1, Rf = 1, Description = 'x', Consistency = 'y'")
        oProject.Execute("UPDATE CPT_GLOBAL_PARAMETERS SET Suppress_Automatic_Calculation = 1")
        Dim sStale As String = "CPT1,1,1,1,x,y;CPT1,1,1,1,x,y;CPT1,1,1,1,x,y;CPT2,1,1,1,x,y"

        ' An unchanged elevation runs no save process.
        Dim oRules As BelleliaHost.Rules = oProject.Rules("POINT", "Save", "PointID = 'CPT1'")
        oRules.GridData.SetValue(1, "East", "5")
        Assert.True(BelleliaHost.Host.Run(oRules), oRules.ErrorMessage)
        Assert.Equal(sStale, oProject.Query(Results))

        oRules = oProject.Rules("POINT", "Save", "PointID = 'CPT1'")
        ' With the suppress setting on, a changed elevation clears that point's results instead of
        ' recalculating them. CPT2 keeps its stale values.
        oRules.GridData.SetValue(1, "Elevation", "12")
        Assert.True(BelleliaHost.Host.Run(oRules), oRules.ErrorMessage)
        Assert.Equal("CPT1,,,,,;CPT1,,,,,;CPT1,,,,,;CPT2,1,1,1,x,y", oProject.Query(Results))
    End Sub

    <Fact>
    Public Sub SaveOfTheGlobalParametersReadsTheSuppressSettingFromTheGrid()
        Dim oProject As TestProject = TestProject.WithReadings()
        Dim oRules As BelleliaHost.Rules = oProject.Rules("CPT_GLOBAL_PARAMETERS", "Save")
        ' "Yes" counts as on, so the save clears the results of every point.
        oRules.GridData.SetValue(1, "Suppress_Automatic_Calculation", "Yes")
        Assert.True(BelleliaHost.Host.Run(oRules), oRules.ErrorMessage)
        Assert.Equal("CPT1,,,,,;CPT1,,,,,;CPT1,,,,,;CPT2,,,,,", oProject.Query(Results))

        oRules = oProject.Rules("CPT_GLOBAL_PARAMETERS", "Save")
        ' "0" counts as off, so the same save recalculates every point.
        oRules.GridData.SetValue(1, "Suppress_Automatic_Calculation", "0")
        Assert.True(BelleliaHost.Host.Run(oRules), oRules.ErrorMessage)
        Assert.Equal(Calculated, oProject.Query(Results))
    End Sub

    <Fact>
    Public Sub BeforeCommandRecalculatesOnRecalcTableAndForgetsTheSaveOnAProjectChange()
        Dim oProject As TestProject = TestProject.WithReadings()
        Dim oRules As BelleliaHost.Rules = oProject.Rules("POINT", "OnSave")
        oRules.GridData.SetValue(1, "Elevation", "12")
        Assert.True(BelleliaHost.Host.Run(oRules), oRules.ErrorMessage)
        oRules = oProject.Rules("POINT", "BeforeCommand")
        ' Opening a project between OnSave and AfterSave drops the pending save, so AfterSave
        ' below calculates nothing.
        oRules.CurrentCommand = belleLia.belleLiaCommandIDs.gr_Cmd_OpenPJ
        Assert.True(BelleliaHost.Host.Run(oRules), oRules.ErrorMessage)
        oProject.Run("POINT", "AfterSave")
        Assert.Equal("CPT1,,,,,;CPT1,,,,,;CPT1,,,,,;CPT2,,,,,", oProject.Query(Results))

        oRules = oProject.Rules("POINT", "BeforeCommand")
        ' RecalcTable recalculates every point. CPT1 comes out at 9 (from elevation 10), which
        ' shows that the OnSave grid edit of 12 was not stored.
        oRules.CurrentCommand = belleLia.belleLiaCommandIDs.gr_Cmd_RecalcTable
        Assert.True(BelleliaHost.Host.Run(oRules), oRules.ErrorMessage)
        Assert.Equal(Calculated, oProject.Query(Results))
    End Sub

    <Fact>
    Public Sub AfterUpdatingGridFillsTheCalculatedFieldsOfTheGrid()
        Dim oGrid As BelleliaHost.GridData = TestProject.WithReadings().Run("CPT_DATA", "AfterUpdatingGrid", "PointID = 'CPT2'").GridData
        ' The calculated values are read back from grid row 1, through the grid's column for each
        ' field.
        Assert.Equal({"19", "6", "5", "Peat", "Firm"}, {"Elevation", "Qt", "Rf", "Description", "Consistency"}.Select(Function(sField) oGrid.DataValue(oGrid.FieldCol(sField), 1)))
    End Sub

    <Fact>
    Public Sub BatchWindowCalculatesTheCheckedPoints()
        Dim oProject As TestProject = TestProject.WithReadings()
        ' The handler is registered before the command runs, because Run blocks while the window
        ' is open. The handler fires from a timer on this thread.
        TestProject.WhenWindowOpens(Sub(frmBatch)
                                        ' Unchecks the second point, so only CPT1 is calculated
                                        ' and CPT2 stays empty.
                                        TestProject.Control(Of CheckedListBox)(frmBatch, "lstPoints").SetItemChecked(1, False)
                                        TestProject.Control(Of Button)(frmBatch, "btnOK").PerformClick()
                                    End Sub)
        oProject.Run("POINT", "BatchCalculationForm")
        Assert.Equal("CPT1,9,2.02,2,Clay,Soft;CPT1,8.1,10,0.5,Sand,Dense;CPT1,7,0,,,;CPT2,,,,,", oProject.Query(Results))
    End Sub

    <Fact>
    Public Sub EnterpriseProjectWorksOnTheRowsOfTheCurrentProjectOnly()
        Dim oProject As TestProject = TestProject.WithReadings()
        For Each sTable As String In {"POINT", "CPT_DATA", "CPT_GLOBAL_PARAMETERS", "CPT_DESC_CONSISTENCY"}
            ' The default of 1 puts every existing row in project 1.
            oProject.Execute("ALTER TABLE " & sTable & " ADD ProjectID INTEGER DEFAULT 1")
        Next
        oProject.Execute("INSERT INTO POINT (PointID, Elevation, ProjectID) VALUES ('CPT1', 50, 2)")
        oProject.Execute("INSERT INTO CPT_DATA (PointID, Depth, Qc, Fs, U2, ProjectID) VALUES ('CPT1', 1, 2, 0.04, 0.1, 2)")
        oProject.Execute("INSERT INTO CPT_GLOBAL_PARAMETERS (Suppress_Automatic_Calculation, Area_Ratio, ProjectID) VALUES (0, 0.5, 2)")
        oProject.Execute("INSERT INTO CPT_DESC_CONSISTENCY (Description, Consistency, ProjectID) VALUES ('Silt', 'Stiff', 2)")
        Dim oRules As BelleliaHost.Rules = oProject.Rules("POINT", "BeforeCommand")
        oRules.CurrentCommand = belleLia.belleLiaCommandIDs.gr_Cmd_RecalcTable
        oRules.EnterpriseProjectIDField = "ProjectID"
        oRules.EnterpriseCurrPrjID = 2
        Assert.True(BelleliaHost.Host.Run(oRules), oRules.ErrorMessage)
        ' Only the project 2 row is calculated, from project 2's own parameters and description
        ' table. Its elevation is 50 − 1 = 49. Its Qt of 2.05 is Qc 2 plus U2 0.1 × (1 − 0.5). It
        ' is classed Silt/Stiff, the only project 2 description. Project 1 rows stay empty.
        Assert.Equal("CPT1,,,,,;CPT1,,,,,;CPT1,,,,,;CPT2,,,,,;CPT1,49,2.05,2,Silt,Stiff", oProject.Query(Results))
    End Sub
End Class
