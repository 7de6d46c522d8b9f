Imports VelbelorCommon

Namespace Global._Velbelor.CptTool

    ''' <summary>
    ''' The CPT tool component: the CPT calculation, the CPT save process and the commands of the
    ''' CPT tool. It works on the current belleLia project and on the grid copy in clsDgCom.gsDataA.
    ''' </summary>
    Partial Public Class clsMain
        Implements IDisposable

        ''' <summary>The belleLia commands that change the current project.</summary>
        Public Shared igINTCommandsChangingProjects As New List(Of Integer)(New Integer() {
            belleLia.belleLiaCommandIDs.gr_Cmd_OpenPJ,
            belleLia.belleLiaCommandIDs.gr_Cmd_NewProject,
            belleLia.belleLiaCommandIDs.gr_Cmd_ClonePJFromPJ,
            belleLia.belleLiaCommandIDs.gr_Cmd_ClonePJFromCurr,
            belleLia.belleLiaCommandIDs.gr_Cmd_ClonePJFromDT,
            belleLia.belleLiaCommandIDs.gr_Cmd_Move_Rename_PROJECT,
            belleLia.belleLiaCommandIDs.gr_Cmd_ProjList_Select})

        ''' <summary>The points whose results the last save touches, kept from OnSave to AfterSave.</summary>
        Private Shared msSavedPoints As List(Of String)
        Private Shared mbSavedSuppressAutomaticCalculation As Boolean

        Private ReadOnly mFields As clsCptTableFieldNames = clsCptTableFieldNames.Instance()
        Private mRecHandle As clsDgComDataAccessDAO

        Public Sub New()
            mRecHandle = New clsDgComDataAccessDAO
            mRecHandle.StartClass()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If mRecHandle IsNot Nothing Then
                mRecHandle.CloseModVar()
                mRecHandle = Nothing
            End If
        End Sub

#Region " Points "

        ''' <summary>The distinct PointID values of the grid; Nothing when the grid has no PointID field.</summary>
        Private Shared Function GridPointsFnL() As List(Of String)
            Dim vFields As Object() = {"PointID"}
            If clsDgCom.InitFieldsFnB(vFields) Then Return Nothing
            Dim lPoints As New List(Of String)
            For iRow As Integer = clsDgCom.gsDataA.GetLowerBound(1) To clsDgCom.giNumRows
                Dim sPoint As String = CStr(clsDgCom.gsDataA(vFields(0), iRow))
                If sPoint <> "" AndAlso Not lPoints.Contains(sPoint) Then lPoints.Add(sPoint)
            Next
            Return lPoints
        End Function

        ''' <summary>The points of the grid, for the commands that work on them.</summary>
        Friend Shared Function SelectedPointsFnL() As List(Of String)
            Dim lPoints As List(Of String) = GridPointsFnL()
            If lPoints Is Nothing Then Throw New ApplicationException("The grid has no PointID field.")
            Return lPoints
        End Function

        ''' <summary>Every point that has rows in the table.</summary>
        Private Function TablePointsFnL(ByVal sTable As String) As List(Of String)
            Dim sSql As String = " SELECT DISTINCT PointID FROM " & sTable & " WHERE PointID IS NOT NULL"
            sSql = clsDgCom.AddBelleliaProjectIDInSqlWhere(sSql) & " ORDER BY PointID"
            Return (From oRow As DataRow In mRecHandle.RunSelectFnDT(sSql).Rows Select CStr(oRow(0))).ToList()
        End Function

#End Region

#Region " Calculation "

        ''' <summary>The value of a CPT_GLOBAL_PARAMETERS field.</summary>
        Private Function GlobalParameterFnO(ByVal sField As String) As Object
            Dim sSql As String = " SELECT " & sField & " FROM " & mFields.CptGlobalParametersTable
            Return mRecHandle.RunExecuteScalarFnO(clsDgCom.AddBelleliaProjectIDInSqlWhere(sSql))
        End Function

        Private Function DescConsistencyFnDT() As DataTable
            Dim sSql As String = " SELECT Description, Consistency, Rf_Min, Rf_Max, Qc_Min, Qc_Max FROM " & mFields.CptDescConsistencyTable
            Return mRecHandle.RunSelectFnDT(clsDgCom.AddBelleliaProjectIDInSqlWhere(sSql) & " ORDER BY BelleliaRecID")
        End Function

        Private Function PointElevationFnO(ByVal sPoint As String) As Object
            Dim sSql As String = " SELECT Elevation FROM " & mFields.PointTable & " WHERE PointID = ?"
            Return mRecHandle.RunExecuteScalarFnO(clsDgCom.AddBelleliaProjectIDInSqlWhere(sSql), sPoint)
        End Function

        ''' <summary>
        ''' The calculated fields of one reading, in the order Elevation, Qt, Rf, Description and
        ''' Consistency; DBNull where a result is blank.
        ''' </summary>
        Private Shared Function CalculateReadingFnA(ByVal vDepth As Object, ByVal vCorrectedDepth As Object, ByVal vQc As Object,
                                                    ByVal vFs As Object, ByVal vU2 As Object, ByVal vPointElevation As Object,
                                                    ByVal dAreaRatio As Double, ByVal dtDescConsistency As DataTable) As Object()
            Dim vResults As Object() = {DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value}

            Dim dDepth As Double = clsDgCom.BNFnD(vCorrectedDepth)
            If dDepth = Double.MaxValue Then dDepth = clsDgCom.BNFnD(vDepth)
            Dim dPointElevation As Double = clsDgCom.BNFnD(vPointElevation)
            If dDepth <> Double.MaxValue And dPointElevation <> Double.MaxValue Then vResults(0) = dPointElevation - dDepth

            Dim dQc As Double = clsDgCom.BNFnD(vQc)
            If dQc = Double.MaxValue Then Return vResults
            vResults(1) = dQc + clsDgCom.ZFnD(vU2) * (1 - dAreaRatio)

            Dim dFs As Double = clsDgCom.BNFnD(vFs)
            If dQc = 0 Or dFs = Double.MaxValue Then Return vResults
            Dim dRf As Double = dFs / dQc * 100
            vResults(2) = dRf

            ' The first row whose ranges hold both Rf and Qc gives the description.
            For Each oRow As DataRow In dtDescConsistency.Rows
                If InRangeFnB(dRf, oRow("Rf_Min"), oRow("Rf_Max")) And InRangeFnB(dQc, oRow("Qc_Min"), oRow("Qc_Max")) Then
                    vResults(3) = oRow("Description")
                    vResults(4) = oRow("Consistency")
                    Exit For
                End If
            Next
            Return vResults
        End Function

        ''' <summary>Min &lt;= value &lt; Max, a blank bound being open.</summary>
        Private Shared Function InRangeFnB(ByVal dValue As Double, ByVal vMin As Object, ByVal vMax As Object) As Boolean
            Dim dMin As Double = clsDgCom.BNFnD(vMin)
            Return (dMin = Double.MaxValue OrElse dMin <= dValue) AndAlso dValue < clsDgCom.BNFnD(vMax)
        End Function

        ''' <summary>Calculates and stores the results of the readings of the points.</summary>
        Private Sub CalculatePoints(ByVal lPoints As IEnumerable(Of String))
            Dim dAreaRatio As Double = clsDgCom.ZFnD(GlobalParameterFnO("Area_Ratio"))
            Dim dtDescConsistency As DataTable = DescConsistencyFnDT()
            Dim sSelect As String = " SELECT BelleliaRecID, Depth, Corrected_Depth, Qc, Fs, U2 FROM " & mFields.CptDataTable & " WHERE PointID = ?"
            Dim sUpdate As String = " UPDATE " & mFields.CptDataTable & " SET Elevation = ?, Qt = ?, Rf = ?, Description = ?, Consistency = ? WHERE BelleliaRecID = ?"
            sSelect = clsDgCom.AddBelleliaProjectIDInSqlWhere(sSelect)
            sUpdate = clsDgCom.AddBelleliaProjectIDInSqlWhere(sUpdate)
            For Each sPoint As String In lPoints
                Dim vPointElevation As Object = PointElevationFnO(sPoint)
                For Each oRow As DataRow In mRecHandle.RunSelectFnDT(sSelect, sPoint).Rows
                    Dim vValues As New List(Of Object)(CalculateReadingFnA(oRow("Depth"), oRow("Corrected_Depth"), oRow("Qc"), oRow("Fs"), oRow("U2"),
                                                                           vPointElevation, dAreaRatio, dtDescConsistency))
                    vValues.Add(oRow("BelleliaRecID"))
                    mRecHandle.RunExecute(sUpdate, vValues.ToArray())
                Next
            Next
        End Sub

        ''' <summary>Deletes the calculated results of the readings of the points.</summary>
        Private Sub ClearPoints(ByVal lPoints As IEnumerable(Of String))
            Dim sSql As String = " UPDATE " & mFields.CptDataTable & " SET Elevation = NULL, Qt = NULL, Rf = NULL, Description = NULL, Consistency = NULL WHERE PointID = ?"
            sSql = clsDgCom.AddBelleliaProjectIDInSqlWhere(sSql)
            For Each sPoint As String In lPoints
                mRecHandle.RunExecute(sSql, sPoint)
            Next
        End Sub

#End Region

#Region " belleLia events "

        ''' <summary>
        ''' The CPT save process. Remembers the points whose results the save touches, the points of
        ''' the grid or, when the grid has no PointID field, every CPT point, and whether automatic
        ''' calculation is suppressed, for AfterSave.
        ''' </summary>
        Public Sub OnSave(ByVal bSuppressAutomaticCalculation As Boolean)
            msSavedPoints = If(GridPointsFnL(), TablePointsFnL(mFields.CptDataTable))
            mbSavedSuppressAutomaticCalculation = bSuppressAutomaticCalculation
        End Sub

        ''' <summary>
        ''' Recalculates the results of the points that OnSave remembered or, when automatic
        ''' calculation is suppressed, deletes them; then forgets the points.
        ''' </summary>
        Public Sub AfterSave()
            If msSavedPoints Is Nothing Then Exit Sub
            Try
                If mbSavedSuppressAutomaticCalculation Then
                    ClearPoints(msSavedPoints)
                Else
                    CalculatePoints(msSavedPoints)
                End If
            Finally
                msSavedPoints = Nothing
            End Try
        End Sub

        ''' <summary>
        ''' Recalc Table recalculates every CPT point; a command that changes the project forgets
        ''' what OnSave remembered.
        ''' </summary>
        Public Sub BeforeCommand()
            If clsDgCom.belleLiaRules.CurrentCommand = belleLia.belleLiaCommandIDs.gr_Cmd_RecalcTable Then
                CalculatePoints(TablePointsFnL(mFields.CptDataTable))
            ElseIf igINTCommandsChangingProjects.Contains(clsDgCom.belleLiaRules.CurrentCommand) Then
                msSavedPoints = Nothing
            End If
        End Sub

        ''' <summary>Fills the calculated fields of a CPT_DATA grid, for belleLia to show.</summary>
        Public Sub AfterUpdatingGrid()
            If clsDgCom.belleLiaRules.GridData.TableName <> mFields.CptDataTable Then Exit Sub
            Dim vCols As Object() = {"PointID", "Depth", "Corrected_Depth", "Qc", "Fs", "U2", "Elevation", "Qt", "Rf", "Description", "Consistency"}
            If clsDgCom.InitFieldsFnB(vCols) Then Throw New ApplicationException("The grid lacks a field of the CPT calculation.")
            Dim dAreaRatio As Double = clsDgCom.ZFnD(GlobalParameterFnO("Area_Ratio"))
            Dim dtDescConsistency As DataTable = DescConsistencyFnDT()
            Dim gsDataA As Object(,) = clsDgCom.gsDataA
            Dim dicPointElevations As New Dictionary(Of String, Object)
            For iRow As Integer = gsDataA.GetLowerBound(1) To clsDgCom.giNumRows
                Dim sPoint As String = CStr(gsDataA(vCols(0), iRow))
                If Not dicPointElevations.ContainsKey(sPoint) Then dicPointElevations(sPoint) = PointElevationFnO(sPoint)
                Dim vResults As Object() = CalculateReadingFnA(gsDataA(vCols(1), iRow), gsDataA(vCols(2), iRow), gsDataA(vCols(3), iRow),
                                                               gsDataA(vCols(4), iRow), gsDataA(vCols(5), iRow),
                                                               dicPointElevations(sPoint), dAreaRatio, dtDescConsistency)
                For i As Integer = 0 To 4
                    gsDataA(vCols(6 + i), iRow) = Convert.ToString(vResults(i))
                Next
            Next
        End Sub

#End Region

#Region " Windows "

        ''' <summary>Calculates the CPT points checked in the batch calculation window.</summary>
        Public Sub BatchCalculation()
            Using frmBatch As New frmBatchCalculation(TablePointsFnL(mFields.CptDataTable))
                If frmBatch.ShowDialog() = DialogResult.OK Then CalculatePoints(frmBatch.CheckedPoints)
            End Using
        End Sub

        Public Sub CPTFormulaConfiguration()
            frmTableEdit.EditTable(mRecHandle, mFields.CptGlobalParametersTable, "")
        End Sub

        Public Sub CptDescConsistencyConfig()
            frmTableEdit.EditTable(mRecHandle, mFields.CptDescConsistencyTable, "")
        End Sub

        Public Sub AboutCptTool(ByVal sText As String)
            Dim oInfo As New ApplicationServices.AssemblyInfo(GetType(clsMain).Assembly)
            MessageBox.Show(oInfo.ProductName & vbCrLf & "Version " & oInfo.Version.ToString() & vbCrLf & oInfo.Copyright & vbCrLf & sText,
                            oInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        ''' <summary>Shows the licence holder that belleLia holds.</summary>
        Public Sub AboutLicense()
            Dim oConfig As Object = clsDgCom.belleLiaRules.BelleliaConfig
            Dim oInfo As New ApplicationServices.AssemblyInfo(GetType(clsMain).Assembly)
            MessageBox.Show("Licensed to: " & oConfig.CompanyName & vbCrLf & "User: " & oConfig.UserName & vbCrLf & "Client ID: " & oConfig.ClientID,
                            oInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

#End Region

    End Class

End Namespace
