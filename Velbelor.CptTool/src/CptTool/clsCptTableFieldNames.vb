Namespace Global._Velbelor.CptTool

    ''' <summary>Names of the CPT project tables and of the fields the save process reads.</summary>
    Public Class clsCptTableFieldNames
        ''' <summary>
        ''' Shared cache for the one instance; because the constructor is private, Instance is the
        ''' only way code outside the class can obtain an object.
        ''' </summary>
        Private Shared mInstance As clsCptTableFieldNames

        Private Sub New()
        End Sub

        ''' <summary>The one shared instance.</summary>
        Public Shared Function Instance() As clsCptTableFieldNames
            ' The first call creates the object, and every later call returns that same object.
            If mInstance Is Nothing Then mInstance = New clsCptTableFieldNames
            Return mInstance
        End Function

        ''' <summary>
        ''' Each value is fixed when the instance is built, and callers concatenate these names
        ''' straight into SQL text such as " SELECT ... FROM " &amp; PointTable.
        ''' </summary>
        Public ReadOnly Property PointTable As String = "POINT"
        Public ReadOnly Property CptDataTable As String = "CPT_DATA"
        Public ReadOnly Property CptGlobalParametersTable As String = "CPT_GLOBAL_PARAMETERS"
        Public ReadOnly Property CptGlobalParametersSuppressAutomaticCalculationField As String = "Suppress_Automatic_Calculation"
        Public ReadOnly Property CptDescConsistencyTable As String = "CPT_DESC_CONSISTENCY"
        Public ReadOnly Property SumGeologyTable As String = "SUM_GEOLOGY"
        Public ReadOnly Property SolcTable As String = "SOLC"
    End Class

End Namespace
