Imports VelbelorCommon

Namespace Global._Velbelor.CptTool

    Partial Public Class clsMain

#Region " Data import "

        ''' <summary>
        ''' Imports an AGS 4 file that belleLia's file dialog gives: LOCA into POINT, GEOL into
        ''' SUM_GEOLOGY and SCPT into CPT_DATA. A point that exists is updated, and the geology and
        ''' CPT rows of an imported point replace its old ones. Other groups and headings are passed
        ''' over. A cancelled dialog imports nothing.
        ''' </summary>
        Public Sub DataImport()
            Dim sFile As String = String.Empty
            If Not clsDgCom.belleLiaRules.FileDialogFnB("Import CPT Data", "AGS Files (*.ags)|*.ags", "ags", "", "",
                                                        belleLia.FileFlags.cdlOFNFileMustExist, belleLia.belleLiaFileAction.belleLia_faShowOpen, sFile) Then Exit Sub

            Dim sGroup As String = String.Empty
            Dim sHeadings As String() = {}
            Dim lReplaced As New HashSet(Of String)
            Using oParser As New FileIO.TextFieldParser(sFile)
                oParser.SetDelimiters(",")
                oParser.HasFieldsEnclosedInQuotes = True
                Do While Not oParser.EndOfData
                    Dim sFields As String() = oParser.ReadFields()
                    Select Case sFields(0)
                        Case "GROUP"
                            sGroup = sFields(1)
                        Case "HEADING"
                            sHeadings = sFields
                        Case "DATA"
                            Dim dicRow As New Dictionary(Of String, String)
                            For i As Integer = 1 To Math.Min(UBound(sHeadings), UBound(sFields))
                                dicRow(sHeadings(i)) = sFields(i)
                            Next
                            ImportAgsRow(sGroup, dicRow, lReplaced)
                    End Select
                Loop
            End Using
        End Sub

        Private Sub ImportAgsRow(ByVal sGroup As String, ByVal dicRow As Dictionary(Of String, String), ByVal lReplaced As HashSet(Of String))
            Dim vPoint As Object = AgsValueFnO(dicRow, "LOCA_ID", False)
            Select Case sGroup
                Case "LOCA"
                    Dim vValues As Object() = {AgsValueFnO(dicRow, "LOCA_NATE", True), AgsValueFnO(dicRow, "LOCA_NATN", True),
                                               AgsValueFnO(dicRow, "LOCA_GL", True), AgsValueFnO(dicRow, "LOCA_FDEP", True), vPoint}
                    Dim sSql As String = " SELECT Count(*) FROM " & mFields.PointTable & " WHERE PointID = ?"
                    If clsDgCom.ZFnD(mRecHandle.RunExecuteScalarFnO(clsDgCom.AddBelleliaProjectIDInSqlWhere(sSql), vPoint)) > 0 Then
                        sSql = " UPDATE " & mFields.PointTable & " SET East = ?, North = ?, Elevation = ?, HoleDepth = ? WHERE PointID = ?"
                        mRecHandle.RunExecute(clsDgCom.AddBelleliaProjectIDInSqlWhere(sSql), vValues)
                    Else
                        mRecHandle.RunExecute(" INSERT INTO " & mFields.PointTable & " (East, North, Elevation, HoleDepth, PointID) VALUES (?, ?, ?, ?, ?)", vValues)
                    End If
                Case "GEOL"
                    DeleteOldRowsOnce(mFields.SumGeologyTable, vPoint, lReplaced)
                    mRecHandle.RunExecute(" INSERT INTO " & mFields.SumGeologyTable & " (PointID, Depth, Bottom, Description, Legend) VALUES (?, ?, ?, ?, ?)",
                                          vPoint, AgsValueFnO(dicRow, "GEOL_TOP", True), AgsValueFnO(dicRow, "GEOL_BASE", True),
                                          AgsValueFnO(dicRow, "GEOL_DESC", False), AgsValueFnO(dicRow, "GEOL_LEG", False))
                Case "SCPT"
                    DeleteOldRowsOnce(mFields.CptDataTable, vPoint, lReplaced)
                    mRecHandle.RunExecute(" INSERT INTO " & mFields.CptDataTable & " (PointID, Depth, Qc, Fs, U2, Inclination) VALUES (?, ?, ?, ?, ?, ?)",
                                          vPoint, AgsValueFnO(dicRow, "SCPT_DPTH", True), AgsValueFnO(dicRow, "SCPT_RES", True),
                                          AgsValueFnO(dicRow, "SCPT_FRES", True), AgsValueFnO(dicRow, "SCPT_PWP2", True), AgsValueFnO(dicRow, "SCPT_INCL", True))
            End Select
        End Sub

        ''' <summary>The value under an AGS heading, a number when asked for; DBNull when missing or blank.</summary>
        Private Shared Function AgsValueFnO(ByVal dicRow As Dictionary(Of String, String), ByVal sHeading As String, ByVal bNumber As Boolean) As Object
            Dim sValue As String = String.Empty
            If Not dicRow.TryGetValue(sHeading, sValue) OrElse sValue.Trim() = "" Then Return DBNull.Value
            If bNumber Then Return Double.Parse(sValue, Globalization.CultureInfo.InvariantCulture)
            Return sValue
        End Function

        ''' <summary>Deletes the rows of a point in a table, the first time the import reaches them.</summary>
        Private Sub DeleteOldRowsOnce(ByVal sTable As String, ByVal vPoint As Object, ByVal lReplaced As HashSet(Of String))
            If Not lReplaced.Add(sTable & vbTab & CStr(vPoint)) Then Exit Sub
            Dim sSql As String = " DELETE FROM " & sTable & " WHERE PointID = ?"
            mRecHandle.RunExecute(clsDgCom.AddBelleliaProjectIDInSqlWhere(sSql), vPoint)
        End Sub

#End Region

#Region " Filter "

        ''' <summary>The fields of the readings of a point that have a depth, in depth order.</summary>
        Private Function ReadingsByDepthFnDT(ByVal sFields As String, ByVal sPoint As String) As DataTable
            Dim sSql As String = " SELECT " & sFields & " FROM " & mFields.CptDataTable & " WHERE PointID = ? AND Depth IS NOT NULL"
            Return mRecHandle.RunSelectFnDT(clsDgCom.AddBelleliaProjectIDInSqlWhere(sSql) & " ORDER BY Depth", sPoint)
        End Function

        ''' <summary>
        ''' For every CPT point, in depth order, keeps the first reading and deletes each reading
        ''' less than Filter_Interval below the last one kept. A blank or 0 interval deletes nothing.
        ''' </summary>
        Public Sub CptFilter()
            Dim dInterval As Double = clsDgCom.ZFnD(GlobalParameterFnO("Filter_Interval"))
            If dInterval <= 0 Then Exit Sub
            Dim sDelete As String = " DELETE FROM " & mFields.CptDataTable & " WHERE BelleliaRecID = ?"
            sDelete = clsDgCom.AddBelleliaProjectIDInSqlWhere(sDelete)
            For Each sPoint As String In TablePointsFnL(mFields.CptDataTable)
                Dim dLastKept As Double = Double.NegativeInfinity
                For Each oRow As DataRow In ReadingsByDepthFnDT("BelleliaRecID, Depth", sPoint).Rows
                    ' Rounded, so that depths such as 0.1 and 0.3 stay 0.2 apart.
                    If Math.Round(oRow("Depth") - dLastKept, 6) < dInterval Then
                        mRecHandle.RunExecute(sDelete, oRow("BelleliaRecID"))
                    Else
                        dLastKept = oRow("Depth")
                    End If
                Next
            Next
        End Sub

#End Region

#Region " Geology transfer "

        ''' <summary>Replaces the SOLC rows of every point that has SUM_GEOLOGY rows by those rows.</summary>
        Public Sub TransferSumGeolSolc()
            TransferPoints(TablePointsFnL(mFields.SumGeologyTable))
        End Sub

        ''' <summary>Replaces the SOLC rows of the points of the grid by their SUM_GEOLOGY rows.</summary>
        Public Sub TransferSumGeolSolcFromSelection()
            TransferPoints(SelectedPointsFnL())
        End Sub

        Private Sub TransferPoints(ByVal lPoints As IEnumerable(Of String))
            Dim sDelete As String = " DELETE FROM " & mFields.SolcTable & " WHERE PointID = ?"
            Dim sInsert As String = " INSERT INTO " & mFields.SolcTable & " (PointID, Depth, Bottom, Description, Legend)" &
                                    " SELECT PointID, Depth, Bottom, Description, Legend FROM " & mFields.SumGeologyTable & " WHERE PointID = ?"
            sDelete = clsDgCom.AddBelleliaProjectIDInSqlWhere(sDelete)
            sInsert = clsDgCom.AddBelleliaProjectIDInSqlWhere(sInsert)
            For Each sPoint As String In lPoints
                mRecHandle.RunExecute(sDelete, sPoint)
                mRecHandle.RunExecute(sInsert, sPoint)
            Next
        End Sub

#End Region

#Region " Depth correction "

        ''' <summary>Corrects the depths of every CPT point for the inclination of the cone.</summary>
        Public Sub DepthCorrectionDueToInclination()
            CorrectDepths(TablePointsFnL(mFields.CptDataTable))
        End Sub

        ''' <summary>Corrects the depths of the points of the grid for the inclination of the cone.</summary>
        Public Sub DepthCorrectionDueToInclinationFromSelection()
            CorrectDepths(SelectedPointsFnL())
        End Sub

        ''' <summary>
        ''' In depth order, Corrected_Depth(0) = Depth(0) and Corrected_Depth(i) = Corrected_Depth(i-1)
        ''' + (Depth(i) - Depth(i-1)) * Cos(mean of Inclination(i-1) and Inclination(i)); a blank
        ''' inclination counts as 0 degrees.
        ''' </summary>
        Private Sub CorrectDepths(ByVal lPoints As IEnumerable(Of String))
            Dim sUpdate As String = " UPDATE " & mFields.CptDataTable & " SET Corrected_Depth = ? WHERE BelleliaRecID = ?"
            sUpdate = clsDgCom.AddBelleliaProjectIDInSqlWhere(sUpdate)
            For Each sPoint As String In lPoints
                Dim oRows As DataRowCollection = ReadingsByDepthFnDT("BelleliaRecID, Depth, Inclination", sPoint).Rows
                Dim dCorrectedDepth As Double
                For i As Integer = 0 To oRows.Count - 1
                    If i = 0 Then
                        dCorrectedDepth = oRows(0)("Depth")
                    Else
                        Dim dMeanInclination As Double = (clsDgCom.ZFnD(oRows(i - 1)("Inclination")) + clsDgCom.ZFnD(oRows(i)("Inclination"))) / 2
                        dCorrectedDepth += (oRows(i)("Depth") - oRows(i - 1)("Depth")) * Math.Cos(dMeanInclination * Math.PI / 180)
                    End If
                    mRecHandle.RunExecute(sUpdate, dCorrectedDepth, oRows(i)("BelleliaRecID"))
                Next
            Next
        End Sub

#End Region

    End Class

End Namespace
