Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Imports System.Reflection
Imports VelbelorCommon
Imports _Velbelor.CptTool

''' <summary>
''' Entry point of the add-in. Passes the belleLia rules object to the VelbelorCommon component and
''' dispatches the belleLia add-in commands to the CPT Tool components.
''' </summary>
''' <remarks>Main entry point for the component and the only public class for all of the CPTTool functionality.</remarks>
Public Class clsMain
    ''' <summary>
    ''' The shared initialiser runs once, before the first use of the class, and gives a path such
    ''' as "&lt;common files&gt;\Velbelor\".
    ''' </summary>
    Private Shared CN_PROGRAMFILES_PATH As String = GetProgramFilesPath()
    Private Shared CN_ASSM_NAME_SPLIT() As Char = {","c}
    Private Shared mbHandlersAdded As Boolean
    '-----
    ''' <summary>
    '''     Constructor.
    ''' </summary>
    Public Sub New()
        ' Only the first instance adds the pair of handlers to the AppDomain, as StartClass
        ' constructs an instance on every call.
        If mbHandlersAdded Then Exit Sub
        mbHandlersAdded = True
        AddHandler System.AppDomain.CurrentDomain.AssemblyResolve, AddressOf CurrentDomain_AssemblyResolve
        AddHandler System.AppDomain.CurrentDomain.UnhandledException, AddressOf CurrentDomain_ExceptionUnhandled
    End Sub


    ''' <summary>
    ''' Returns the common program files folder of the add-in components,
    ''' ending with a directory separator.
    ''' </summary>
    Private Shared Function GetProgramFilesPath() As String
        Dim strPath As String = String.Empty
        strPath = Environment.GetFolderPath(Environment.SpecialFolder.CommonProgramFiles)
        ' Guards against a doubled separator when the special folder already ends with one.
        If Not strPath.EndsWith(System.IO.Path.DirectorySeparatorChar.ToString) Then
            strPath &= System.IO.Path.DirectorySeparatorChar.ToString
        End If
        strPath &= String.Format("{0}{1}", "Velbelor", System.IO.Path.DirectorySeparatorChar.ToString)

        Return strPath
    End Function

    ''' <summary>
    ''' Resolves assemblies that could not be loaded: add-in assemblies are taken from
    ''' those already loaded, others are loaded from the common program files folder.
    ''' </summary>
    Protected Function CurrentDomain_AssemblyResolve(ByVal sender As Object, ByVal args As System.ResolveEventArgs) As Reflection.Assembly

        Dim strAssmName() As String
        Dim assmReturn As Assembly
        Dim strFileName As String

        ' The display name is split at commas and only the simple name is kept, so
        ' "VelbelorCommon, Version=..., Culture=neutral" becomes "VelbelorCommon".
        strAssmName = args.Name.Split(CN_ASSM_NAME_SPLIT)
        strFileName = CN_PROGRAMFILES_PATH & strAssmName(0) & ".DLL"

        ' Add-in assemblies are never loaded from disk. A loaded assembly of the requested name
        ' is returned, else the first loaded cpttool or datacorrectiontool assembly in
        ' GetAssemblies order, and if none is loaded the result is Nothing and the load fails.
        If args.Name.StartsWith("_velbelor.cpttool", StringComparison.CurrentCultureIgnoreCase) Then
            'Find an add-in assembly that is already loaded
            For Each assm As Assembly In System.AppDomain.CurrentDomain.GetAssemblies()
                If assm.FullName.StartsWith("_velbelor.cpttool", StringComparison.CurrentCultureIgnoreCase) _
                  Or assm.FullName.StartsWith("_velbelor.datacorrectiontool", StringComparison.CurrentCultureIgnoreCase) Then
                    If assmReturn Is Nothing Then assmReturn = assm
                    If String.Equals(assm.GetName().Name, strAssmName(0), StringComparison.CurrentCultureIgnoreCase) Then
                        assmReturn = assm
                        Exit For
                    End If
                End If
            Next
        Else
            ' A missing file leaves the result Nothing, so the runtime raises its normal load
            ' failure.
            If IO.File.Exists(strFileName) Then assmReturn = Assembly.LoadFile(strFileName)
        End If

        Return assmReturn

    End Function

    ''' <summary>
    ''' This event handler executes publishing the
    ''' unhanded exception thrown
    ''' </summary>
    ''' <param name="sender">clsMain instance.</param>
    ''' <param name="args">Represents unhanded exception thrown.</param>
    Protected Sub CurrentDomain_ExceptionUnhandled(ByVal sender As Object, ByVal args As UnhandledExceptionEventArgs)

        Dim err As System.Exception

        ' Exception objects that are not System.Exception are ignored and show no message.
        If TypeOf args.ExceptionObject Is System.Exception Then
            err = CType(args.ExceptionObject, System.Exception)

            System.Windows.Forms.MessageBox.Show(err.Message,
                My.Application.Info.ProductName,
                Windows.Forms.MessageBoxButtons.OK,
                Windows.Forms.MessageBoxIcon.Error)

        End If

    End Sub

    ''' <summary>
    ''' Is the interface between the add-in and the main CPTTool component.
    ''' </summary>
    ''' <param name="pgINTRules">The belleLiaRules object from the main add-in class</param>
    Public Sub StartClass(ByRef pgINTRules As Object)
        Dim lngRelease As Integer
        Try
            ' Each command gets a fresh instance. ProcedureName must exactly match a public
            ' parameterless method of this class, or CallByName throws and the error goes to
            ' CreateBelleliaError.
            Dim AddInHelperClassInstance = New Velbelor.CptTool.clsMain()

            clsDgCom.belleLiaRules = pgINTRules
            clsDgCom.gsProductName = My.Application.Info.ProductName
            System.Diagnostics.Trace.WriteLine("In: " & Now.ToString("dd/MM/yyyy hh:mm:ss:fff tt") & " " & clsDgCom.belleLiaRules.ProcedureName.ToString)
            'Grab selected data
            clsDgCom.InitialiseVelbelorCommonBelleliaProjectProperties()
            With clsDgCom.belleLiaRules.GridData
                ' The command works on the copy held in clsDgCom.gsDataA, and only that copy is
                ' written back to the grid after the call.
                clsDgCom.gsDataA = Compatibility.VB6.Support.CopyArray(.DataArray)
                ' This is the upper bound of the second (row) dimension, not a count. With rows
                ' indexed 1 to 5 it is 5, but with rows indexed 0 to 4 it is 4.
                clsDgCom.giNumRows = UBound(clsDgCom.gsDataA, 2)

                'Call relevant method for the belleLiaCommand selected
                CallByName(AddInHelperClassInstance, clsDgCom.belleLiaRules.ProcedureName.ToString, CallType.Method)

                'Set the data back again
                .DataArray = Compatibility.VB6.Support.CopyArray(clsDgCom.gsDataA)
                ' Success is reported only while ErrorCol is 0, so a command that marks an error
                ' column fails the belleLia call.
                clsDgCom.belleLiaRules.Success = (.ErrorCol = 0)
            End With
        Catch eError As Exception
            Call clsDgCom.CreateBelleliaError(My.Application.Info.ProductName, eError)
        Finally
            System.Diagnostics.Trace.WriteLine("Out: " & Now.ToString("dd/MM/yyyy hh:mm:ss:fff tt") & " " & clsDgCom.belleLiaRules.ProcedureName.ToString)
            ' ReleaseComObject returns the remaining reference count, so the loop runs until the
            ' add-in holds no reference to the belleLia rules object. The Out trace above must run
            ' before this release.
            If Not clsDgCom.belleLiaRules Is Nothing And Marshal.IsComObject(clsDgCom.belleLiaRules) Then
                lngRelease = Marshal.ReleaseComObject(clsDgCom.belleLiaRules)
                Do While lngRelease > 0
                    lngRelease = Marshal.ReleaseComObject(clsDgCom.belleLiaRules)
                Loop
            End If
            ' Clears the shared reference after the release, so later use of clsDgCom.belleLiaRules
            ' sees Nothing instead of a released object.
            clsDgCom.belleLiaRules = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The save event. Reads the suppress automatic calculation setting and, when a POINT
    ''' elevation has changed and the point has CPT data, runs the CPT save process.
    ''' </summary>
    Public Sub OnSave()
        Dim oCptFields As clsCptTableFieldNames = clsCptTableFieldNames.Instance()

        Dim bSuppressAutomaticCalculation As Boolean = False
        Dim bDeleteDataTestResults As Boolean = False
        Dim dRecHandle As VelbelorCommon.clsDgComDataAccessDAO = Nothing

        Try
            With clsDgCom.belleLiaRules.GridData
                dRecHandle = New VelbelorCommon.clsDgComDataAccessDAO
                dRecHandle.StartClass()
                ' When the global parameters table itself is being saved, the setting is read from
                ' the grid, because the database still holds the value from before the save.
                If clsDgCom.belleLiaRules.GridData.TableName = oCptFields.CptGlobalParametersTable Then
                    Dim SuppressAutomaticCalculationCol As Integer
                    Dim gridDataParms As Object() = {oCptFields.CptGlobalParametersSuppressAutomaticCalculationField}
                    ' A False result is taken to mean the field was found, and gridDataParms(0)
                    ' then holds its column index.
                    If clsDgCom.InitFieldsFnB(gridDataParms) = False Then
                        SuppressAutomaticCalculationCol = gridDataParms(0)
                        ' Only the first grid row is read.
                        bSuppressAutomaticCalculation = clsDgCom.FalseFnB(clsDgCom.gsDataA(SuppressAutomaticCalculationCol, clsDgCom.gsDataA.GetLowerBound(1)))
                    Else
                        bSuppressAutomaticCalculation = False
                    End If
                Else
                    Dim sSql As String
                    sSql = " SELECT " & oCptFields.CptGlobalParametersSuppressAutomaticCalculationField & " FROM " & oCptFields.CptGlobalParametersTable
                    ' Restricts the query to the current belleLia project when one is used.
                    sSql = clsDgCom.AddBelleliaProjectIDInSqlWhere(sSql)
                    bSuppressAutomaticCalculation = clsDgCom.FalseFnB(dRecHandle.RunExecuteScalarFnO(sSql))
                End If

                'Check the Elevation of each point
                If .TableName = "POINT" Then
                    Dim rowDataValue As Integer
                    For rowDataValue = .DataArray.GetLowerBound(1) To .DataArray.GetUpperBound(1)
                        ' A negative BelleliaRecID compares the grid elevation with the stored one,
                        ' zero flags any elevation, and a positive BelleliaRecID is never checked.
                        Select Case clsDgCom.BNFnD(.DataValue(.FieldCol("BelleliaRecID"), rowDataValue))
                            Case Is < 0
                                'Compare with the elevation stored in the database
                                If dRecHandle Is Nothing Then
                                    dRecHandle = New VelbelorCommon.clsDgComDataAccessDAO
                                    dRecHandle.StartClass()
                                End If

                                Dim sSql As String = " SELECT Elevation FROM POINT WHERE PointID= '" & Convert.ToString(.DataValue(.FieldCol("PointID"), rowDataValue)).Replace("'", "''") & "'"
                                'Add Project Identifier if required
                                sSql = clsDgCom.AddBelleliaProjectIDInSqlWhere(sSql)

                                Dim dPointElevation As Double = clsDgCom.BNFnD(dRecHandle.RunExecuteScalarFnO(sSql))

                                Dim bElevation As Boolean = (dPointElevation <> clsDgCom.BNFnD(.DataValue(.FieldCol("Elevation"), rowDataValue)))

                                ' An elevation equal to Double.MaxValue never flags the point.
                                If bElevation And clsDgCom.BNFnD(.DataValue(.FieldCol("Elevation"), rowDataValue)) <> Double.MaxValue Then bDeleteDataTestResults = True

                            Case Is > 0

                            Case 0

                                If clsDgCom.BNFnD(.DataValue(.FieldCol("Elevation"), rowDataValue)) <> Double.MaxValue Then bDeleteDataTestResults = True

                        End Select

                        'Check whether the point has CPT data
                        If bDeleteDataTestResults Then

                            If dRecHandle Is Nothing Then
                                dRecHandle = New VelbelorCommon.clsDgComDataAccessDAO
                                dRecHandle.StartClass()
                            End If

                            ' Quotes in PointID are doubled so the value stays inside the string
                            ' literal.
                            Dim sSql As String = " SELECT Count(*) FROM " & oCptFields.CptDataTable & " WHERE PointID= '" & Convert.ToString(.DataValue(.FieldCol("PointID"), rowDataValue)).Replace("'", "''") & "'"
                            'Add Project Identifier if required
                            sSql = clsDgCom.AddBelleliaProjectIDInSqlWhere(sSql)

                            ' The first flagged point that has CPT rows ends the loop with the
                            ' flag set. A flagged point without CPT rows clears the flag, so the
                            ' next point starts unflagged.
                            If clsDgCom.ZFnD(dRecHandle.RunExecuteScalarFnO(sSql)) > 0 Then
                                bDeleteDataTestResults = True
                                Exit For
                            Else
                                bDeleteDataTestResults = False
                            End If
                        End If
                    Next
                Else
                    ' Saving any table other than POINT always runs the CPT save process.
                    bDeleteDataTestResults = True
                End If
            End With
        Catch
        Finally
            ' The connection is closed even when an error is swallowed. The flags then keep
            ' whatever values they had reached.
            If Not dRecHandle Is Nothing Then
                dRecHandle.CloseModVar()
                dRecHandle = Nothing
            End If
        End Try

        ' This runs outside the Try, so errors from the CPT save process are not swallowed.
        If bDeleteDataTestResults Then
            Dim obj As New _Velbelor.CptTool.clsMain
            obj.OnSave(bSuppressAutomaticCalculation)
        End If
    End Sub

    ''' <summary>
    '''     After the RefreshScreen command.  Update existing data on RefreshScreen.
    ''' </summary>
    Public Sub AfterUpdatingGrid()
        Dim obj As New _Velbelor.CptTool.clsMain
        obj.AfterUpdatingGrid()
    End Sub

    ''' <summary>
    '''     The before commands event.  This is called before any belleLia command is run.
    ''' </summary>
    Public Sub BeforeCommand()
        ' The check runs only in the log plot application, and only for Recalc Table or a command
        ' listed as changing projects.
        If clsDgCom.belleLiaRules.CurrentApplication <> belleLia.gr_ApplicationCode.gr_AppLogPlot Then Exit Sub
        If clsDgCom.belleLiaRules.CurrentCommand = belleLia.belleLiaCommandIDs.gr_Cmd_RecalcTable _
          Or _Velbelor.CptTool.clsMain.igINTCommandsChangingProjects.Contains(clsDgCom.belleLiaRules.CurrentCommand) Then
            Dim obj As New _Velbelor.CptTool.clsMain
            obj.BeforeCommand()
        End If
    End Sub

    ''' <summary>
    ''' The after save event.
    ''' </summary>
    Public Sub AfterSave()
        Dim obj As New _Velbelor.CptTool.clsMain
        obj.AfterSave()
    End Sub

    ''' <summary>
    ''' DataImport.
    ''' </summary>
    Public Sub DataImport()
        Dim obj As New _Velbelor.CptTool.clsMain
        obj.DataImport()
    End Sub

    ''' <summary>
    ''' Filter the CPTData.
    ''' </summary>
    Public Sub CptFilter()
        Dim obj As New _Velbelor.CptTool.clsMain
        obj.CptFilter()
    End Sub

    ''' <summary>
    ''' Show the CPTTool licensing info.
    ''' </summary>
    Public Sub Licensing()
        Dim obj As New _Velbelor.CptTool.clsMain
        obj.AboutLicense()
    End Sub

    ''' <summary>
    ''' Show the CPTTool About info.
    ''' </summary>
    Public Sub About()
        Dim obj As New _Velbelor.CptTool.clsMain
        obj.AboutCptTool("")
    End Sub

    ''' <summary>
    ''' Transfer Sum Geology to SOLC.
    ''' </summary>
    Public Sub TransferSumGeolSolc()
        Dim obj As New _Velbelor.CptTool.clsMain
        obj.TransferSumGeolSolc()
    End Sub
    ''' <summary>
    ''' Set the CPT description and consistency configuration.
    ''' </summary>
    Public Sub AddInSetCptDescConsistencyConfig()
        Dim obj As New _Velbelor.CptTool.clsMain
        obj.CptDescConsistencyConfig()
    End Sub

    ''' <summary>
    ''' Show Dissipation Test Form.
    ''' </summary>
    Public Sub DissipationTestAnalysis()
        Dim obj As New _Velbelor.CptTool.clsMain
        obj.CptDescConsistencyConfig()
    End Sub

    ''' <summary>
    ''' Show the Data Correction Tool.
    ''' </summary>
    Public Sub DataCorrectionTool()
        Dim dataCorrectionObj As New _Velbelor.DataCorrectionTool.clsDataCorrectionToolMain
        dataCorrectionObj.DataCorrectionTool()
    End Sub


    Public Sub BatchCalculationForm()
        Dim obj As New _Velbelor.CptTool.clsMain
        obj.BatchCalculation()
    End Sub


#Region " Data Correction Wizard Add In Access Points to Cpt Tool"

    ''' <summary>
    ''' Imports CPT data (including data, geology, coordinates and drill depth).
    ''' </summary>
    Public Sub DCTDataImport()
        Call DataImport()
    End Sub
    ''' <summary>
    ''' Filter the CPTData.
    ''' </summary>
    Public Sub DCTCptFilter()
        Call CptFilter()
    End Sub
    ''' <summary>
    ''' Show the CPTTool licensing info.
    ''' </summary>
    Public Sub DCTLicensing()
        Call Licensing()
    End Sub
    ''' <summary>
    ''' Show the CPTTool About info.
    ''' </summary>
    Public Sub DCTAboutCPTTool()
        Call About()
    End Sub
    ''' <summary>
    ''' Transfer Sum Geology to SOLC.
    ''' </summary>
    Public Sub DCTTransferSumGeolSolc()
        Call TransferSumGeolSolc()
    End Sub
    ''' <summary>
    ''' The "Set Cpt Description and Consistency Config"
    ''' </summary>
    Public Sub DCTSetCptDescConsistencyConfig()
        Call AddInSetCptDescConsistencyConfig()
    End Sub
    ''' <summary>
    ''' Show Dissipation Test Form.
    ''' </summary>
    Public Sub DCTDissipationTestAnalysis()
        Call DissipationTestAnalysis()
    End Sub
    ''' <summary>
    ''' Show CPT Tool Formula Configuration Form.
    ''' </summary>
    Public Sub DCTFormulaConfiguration()
        Using obj As New _Velbelor.CptTool.clsMain
            obj.CPTFormulaConfiguration()
        End Using
    End Sub
    ''' <summary>
    ''' Convert Sum_Geology to Solc from selected in DataGrid view.
    ''' </summary>
    Public Sub DCTTransferSumGeolSolcFromSelection()
        Dim obj As New _Velbelor.CptTool.clsMain
        obj.TransferSumGeolSolcFromSelection()
    End Sub

    ''' <summary>
    ''' Batch Calculation form.
    ''' </summary>
    ''' <remarks>
    ''' Shows batch calculation dialog
    ''' </remarks>
    Public Sub DCTBatchCalculation()
        Call BatchCalculationForm()
    End Sub

    ''' <summary>
    ''' shows Data Correction Tool
    ''' </summary>
    Public Sub DCTDataCorrectionTool()
        Call DataCorrectionTool()
    End Sub

    ''' <summary>
    '''     Re-calculates the depth value for each CPT, based on inclination between depth values.
    ''' </summary>
    Public Sub DCTDepthCorrectionDueToInclination()
        Using obj As New _Velbelor.CptTool.clsMain
            obj.DepthCorrectionDueToInclination()
        End Using
    End Sub
    ''' <summary>
    ''' Re-calculates the depth value for each selected CPT, based on inclination between depth values.
    ''' </summary>
    Public Sub DCTDepthCorrectionDueToInclinationFromSelection()
        Using obj As New _Velbelor.CptTool.clsMain
            obj.DepthCorrectionDueToInclinationFromSelection()
        End Using
    End Sub

#End Region

End Class
