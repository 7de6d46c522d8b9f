Namespace Global.VelbelorCommon

    ''' <summary>
    ''' Runs SQL on the current belleLia project, the DAO database that belleLia holds. Values are
    ''' bound to the ? marks of the SQL in order.
    ''' </summary>
    Public Class clsDgComDataAccessDAO
        Private mdbProject As DAO.Database

        ''' <summary>Takes the current project from belleLia.</summary>
        Public Sub StartClass()
            mdbProject = clsDgCom.belleLiaRules.CurrentProject
        End Sub

        Private Function CreateQueryDefFnO(ByVal sSql As String, ByVal vValues() As Object) As DAO.QueryDef
            Dim oQueryDef As DAO.QueryDef = mdbProject.CreateQueryDef("", sSql)
            For i As Integer = 0 To UBound(vValues)
                oQueryDef.Parameters(i).Value = vValues(i)
            Next
            Return oQueryDef
        End Function

        ''' <summary>The first field of the first row; Nothing when there is no row.</summary>
        Public Function RunExecuteScalarFnO(ByVal sSql As String, ByVal ParamArray vValues() As Object) As Object
            Dim rsData As DAO.Recordset = CreateQueryDefFnO(sSql, vValues).OpenRecordset()
            Try
                If rsData.EOF Then Return Nothing
                Return rsData.Fields(0).Value
            Finally
                rsData.Close()
            End Try
        End Function

        Public Function RunSelectFnDT(ByVal sSql As String, ByVal ParamArray vValues() As Object) As DataTable
            Dim rsData As DAO.Recordset = CreateQueryDefFnO(sSql, vValues).OpenRecordset()
            Dim dtData As New DataTable
            For i As Integer = 0 To rsData.Fields.Count - 1
                dtData.Columns.Add(rsData.Fields(i).Name, GetType(Object))
            Next
            Do While Not rsData.EOF
                Dim vRow(rsData.Fields.Count - 1) As Object
                For i As Integer = 0 To rsData.Fields.Count - 1
                    vRow(i) = rsData.Fields(i).Value
                Next
                dtData.Rows.Add(vRow)
                rsData.MoveNext()
            Loop
            rsData.Close()
            dtData.AcceptChanges()
            Return dtData
        End Function

        Public Sub RunExecute(ByVal sSql As String, ByVal ParamArray vValues() As Object)
            CreateQueryDefFnO(sSql, vValues).Execute()
        End Sub

        ''' <summary>Lets go of the project; belleLia owns it, so it is not closed.</summary>
        Public Sub CloseModVar()
            mdbProject = Nothing
        End Sub
    End Class

End Namespace
