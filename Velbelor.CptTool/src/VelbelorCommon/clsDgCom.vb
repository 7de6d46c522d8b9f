Namespace Global.VelbelorCommon

    ''' <summary>
    ''' Shared state of the Velbelor add-ins: the belleLia rules object, the copy of the grid data,
    ''' the belleLia project properties and the conversions of grid and database values.
    ''' </summary>
    Public Class clsDgCom
        ''' <summary>The belleLia rules object; its members are reached late bound, by name.</summary>
        Public Shared belleLiaRules As Object
        Public Shared gsProductName As String
        ''' <summary>Copy of the grid data: first index the field, second the row.</summary>
        Public Shared gsDataA As Object(,)
        ''' <summary>Upper bound of the rows of gsDataA.</summary>
        Public Shared giNumRows As Integer

        Private Shared mbEnterpriseDB As Boolean
        Private Shared msProjectIDField As String = String.Empty
        Private Shared miProjectID As Integer

        ''' <summary>
        ''' Reads from belleLia whether the project lives in an enterprise database, the field that
        ''' holds the project identifier there and the identifier of the current project.
        ''' </summary>
        Public Shared Sub InitialiseVelbelorCommonBelleliaProjectProperties()
            Dim sProjectIDField As String = String.Empty
            Dim sProjectDescField As String = String.Empty
            mbEnterpriseDB = belleLiaRules.EnterpriseDB(sProjectIDField, sProjectDescField)
            msProjectIDField = sProjectIDField
            miProjectID = belleLiaRules.EnterpriseCurrPrjID
        End Sub

        ''' <summary>
        ''' In an enterprise project, restricts the SQL to the current project: the condition is
        ''' appended after " WHERE " or, when the SQL has a WHERE clause already, after " AND ".
        ''' Otherwise the SQL is returned unchanged.
        ''' </summary>
        Public Shared Function AddBelleliaProjectIDInSqlWhere(ByVal sSql As String) As String
            If Not mbEnterpriseDB Then Return sSql
            If sSql.IndexOf(" WHERE ", StringComparison.OrdinalIgnoreCase) > -1 Then
                Return sSql & " AND " & msProjectIDField & " = " & miProjectID
            End If
            Return sSql & " WHERE " & msProjectIDField & " = " & miProjectID
        End Function

        ''' <summary>Reports the error to belleLia.</summary>
        Public Shared Sub CreateBelleliaError(ByVal sSource As String, ByVal eError As Exception)
            belleLiaRules.Success = False
            belleLiaRules.ErrorMessage = sSource & ": " & eError.Message
        End Sub

        ''' <summary>
        ''' Replaces each field name by its column in the grid. Returns True when a field is
        ''' missing from the grid, False when all are found.
        ''' </summary>
        Public Shared Function InitFieldsFnB(ByVal vFields() As Object) As Boolean
            Dim bMissing As Boolean = False
            For i As Integer = LBound(vFields) To UBound(vFields)
                vFields(i) = belleLiaRules.GridData.FieldCol(CStr(vFields(i)))
                If vFields(i) < 0 Then bMissing = True
            Next
            Return bMissing
        End Function

        ''' <summary>Blank, Nothing and DBNull give False; numbers other than 0, "True" and "Yes" give True.</summary>
        Public Shared Function FalseFnB(ByVal vValue As Object) As Boolean
            If IsBlankFnB(vValue) Then Return False
            If IsNumeric(vValue) Then Return CDbl(vValue) <> 0
            Dim sValue As String = Trim(CStr(vValue))
            Return String.Equals(sValue, "True", StringComparison.OrdinalIgnoreCase) _
                OrElse String.Equals(sValue, "Yes", StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>Blank gives Double.MaxValue, anything else its number.</summary>
        Public Shared Function BNFnD(ByVal vValue As Object) As Double
            If IsBlankFnB(vValue) Then Return Double.MaxValue
            Return CDbl(vValue)
        End Function

        ''' <summary>Blank gives 0, anything else its number.</summary>
        Public Shared Function ZFnD(ByVal vValue As Object) As Double
            If IsBlankFnB(vValue) Then Return 0
            Return CDbl(vValue)
        End Function

        Private Shared Function IsBlankFnB(ByVal vValue As Object) As Boolean
            Return vValue Is Nothing OrElse IsDBNull(vValue) OrElse Trim(CStr(vValue)) = ""
        End Function
    End Class

End Namespace
