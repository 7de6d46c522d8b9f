''' <summary>The CPT data commands: import, filter, geology transfer and depth correction.</summary>
Public Class DataJobTests
    ''' <summary>
    ''' An AGS text with PROJ, LOCA, GEOL and SCPT groups. Doubled quotes put a comma and quotes
    ''' inside one value ("Soft CLAY, ""grey"""), and the empty LOCA_FDEP, SCPT_PWP2 and SCPT_INCL
    ''' values must come back as empty columns.
    ''' </summary>
    Private Const Ags As String =
        """GROUP"",""PROJ""" & vbCrLf & """HEADING"",""PROJ_ID""" & vbCrLf & """DATA"",""P1""" & vbCrLf & vbCrLf &
        """GROUP"",""LOCA""" & vbCrLf &
        """HEADING"",""LOCA_ID"",""LOCA_TYPE"",""LOCA_NATE"",""LOCA_NATN"",""LOCA_GL"",""LOCA_FDEP""" & vbCrLf &
        """UNIT"","""","""",""m"",""m"",""m"",""m""" & vbCrLf &
        """DATA"",""BH1"",""CP"",""100.5"",""200"",""10"",""3""" & vbCrLf &
        """DATA"",""BH2"",""CP"",""300"",""400"",""5"",""""" & vbCrLf &
        """GROUP"",""GEOL""" & vbCrLf &
        """HEADING"",""LOCA_ID"",""GEOL_TOP"",""GEOL_BASE"",""GEOL_DESC"",""GEOL_LEG""" & vbCrLf &
        """DATA"",""BH1"",""0"",""1.2"",""Soft CLAY, """"grey"""""",""CL""" & vbCrLf &
        """DATA"",""BH1"",""1.2"",""3"",""SAND"",""SA""" & vbCrLf &
        """DATA"",""BH2"",""0"",""2"",""SILT"",""SI""" & vbCrLf &
        """GROUP"",""SCPT""" & vbCrLf &
        """HEADING"",""LOCA_ID"",""SCPT_DPTH"",""SCPT_RES"",""SCPT_FRES"",""SCPT_PWP2"",""SCPT_INCL""" & vbCrLf &
        """DATA"",""BH1"",""0.1"",""1.5"",""0.03"",""0.01"",""2""" & vbCrLf &
        """DATA"",""BH1"",""0.2"",""1.6"",""0.031"","""",""""" & vbCrLf &
        """DATA"",""BH2"",""0.1"",""3"",""0.02"",""0.05"",""0""" & vbCrLf

    <Fact>
    Public Sub ImportReadsLocaGeolAndScptAndReplacesTheOldRowsOfAnImportedPoint()
        Dim oProject As New TestProject
        ' OLD is absent from the file, so its POINT and CPT_DATA rows are expected to survive.
        ' BH1's old CPT_DATA and SUM_GEOLOGY rows at depth 9 are expected to be replaced by the
        ' file's rows.
        oProject.Execute("INSERT INTO POINT (PointID, Elevation) VALUES ('BH1', 1), ('OLD', 2)")
        oProject.Execute("INSERT INTO CPT_DATA (PointID, Depth) VALUES ('BH1', 9), ('OLD', 9)")
        oProject.Execute("INSERT INTO SUM_GEOLOGY (PointID, Depth) VALUES ('BH1', 9)")
        Dim sFile As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(sFile, Ags)
        Dim oRules As BelleliaHost.Rules = oProject.Rules("POINT", "DCTDataImport")
        ' The import reads the file named by SelectedFile on the rules object.
        oRules.SelectedFile = sFile
        Assert.True(BelleliaHost.Host.Run(oRules), oRules.ErrorMessage)
        ' The queries have no ORDER BY, so the expected strings also fix the row order. BH1 is
        ' updated in place and keeps its place, while BH2 comes after OLD.
        Assert.Equal("BH1,100.5,200,10,3;OLD,,,2,;BH2,300,400,5,", oProject.Query("SELECT PointID, East, North, Elevation, HoleDepth FROM POINT"))
        Assert.Equal("BH1,0,1.2,Soft CLAY, ""grey"",CL;BH1,1.2,3,SAND,SA;BH2,0,2,SILT,SI", oProject.Query("SELECT PointID, Depth, Bottom, Description, Legend FROM SUM_GEOLOGY"))
        Assert.Equal("OLD,9,,,,;BH1,0.1,1.5,0.03,0.01,2;BH1,0.2,1.6,0.031,,;BH2,0.1,3,0.02,0.05,0", oProject.Query("SELECT PointID, Depth, Qc, Fs, U2, Inclination FROM CPT_DATA"))
    End Sub

    <Fact>
    Public Sub CancelledImportChangesNothing()
        Dim oProject As TestProject = TestProject.WithReadings()
        ' No SelectedFile is set, so the import is expected to leave the four readings untouched.
        oProject.Run("POINT", "DataImport")
        Assert.Equal("4", oProject.Query("SELECT Count(*) FROM CPT_DATA"))
    End Sub

    <Fact>
    Public Sub FilterKeepsReadingsFilterIntervalApart()
        Dim oProject As New TestProject
        oProject.Execute("INSERT INTO CPT_DATA (PointID, Depth) VALUES ('P1', 0.3), ('P1', 0.1), ('P1', 0.2), ('P1', 0.35), ('P1', 0.6), ('P2', 1), ('P2', 1.1)")
        oProject.Run("POINT", "CptFilter")
        ' With the stored Filter_Interval, all seven readings are expected to be kept.
        Assert.Equal("7", oProject.Query("SELECT Count(*) FROM CPT_DATA"))
        oProject.Execute("UPDATE CPT_GLOBAL_PARAMETERS SET Filter_Interval = 0.2")
        oProject.Run("POINT", "DCTCptFilter")
        ' Each point is filtered on its own, in depth order rather than insert order. For P1, 0.2
        ' is 0.1 from the kept 0.1 and is dropped, 0.3 is exactly 0.2 away and kept, 0.35 is
        ' dropped and 0.6 is kept. For P2, 1.1 is dropped.
        Assert.Equal("P1,0.1;P1,0.3;P1,0.6;P2,1", oProject.Query("SELECT PointID, Depth FROM CPT_DATA ORDER BY PointID, Depth"))
    End Sub

    <Fact>
    Public Sub TransferReplacesSolcByTheSumGeologyOfAllPointsOrOfTheGridsPoints()
        Dim oProject As New TestProject
        oProject.Execute("INSERT INTO POINT (PointID) VALUES ('P1'), ('P2'), ('P3')")
        oProject.Execute("INSERT INTO SUM_GEOLOGY (PointID, Depth, Bottom, Description, Legend) VALUES ('P1', 0, 1, 'Clay', 'CL'), ('P1', 1, 2, 'Sand', 'SA'), ('P2', 0, 3, 'Silt', 'SI')")
        oProject.Execute("INSERT INTO SOLC (PointID, Depth, Description) VALUES ('P1', 0, 'Old'), ('P3', 0, 'Kept')")
        Const Solc As String = "SELECT PointID, Depth, Bottom, Description, Legend FROM SOLC ORDER BY PointID, Depth"

        oProject.Run("POINT", "DCTTransferSumGeolSolcFromSelection", "PointID = 'P1'")
        ' Only P1, the grid's point, is replaced. P3 has no SUM_GEOLOGY and keeps its SOLC row.
        Assert.Equal("P1,0,1,Clay,CL;P1,1,2,Sand,SA;P3,0,,Kept,", oProject.Query(Solc))
        oProject.Run("POINT", "TransferSumGeolSolc", "PointID = 'P3'")
        ' The command without "FromSelection" ignores the grid filter and adds P2, while P3's row
        ' is still kept.
        Assert.Equal("P1,0,1,Clay,CL;P1,1,2,Sand,SA;P2,0,3,Silt,SI;P3,0,,Kept,", oProject.Query(Solc))
    End Sub

    <Fact>
    Public Sub DepthCorrectionFollowsTheInclinationForAllPointsOrForTheGridsPoints()
        Dim oProject As New TestProject
        oProject.Execute("INSERT INTO POINT (PointID) VALUES ('P1'), ('P2')")
        oProject.Execute("INSERT INTO CPT_DATA (PointID, Depth, Inclination) VALUES ('P1', 1, 60), ('P1', 0, 60), ('P1', 2, NULL), ('P2', 1, 10)")
        Const Corrected As String = "SELECT PointID, ROUND(Corrected_Depth, 6) FROM CPT_DATA ORDER BY PointID, Depth"

        oProject.Run("POINT", "DCTDepthCorrectionDueToInclinationFromSelection", "PointID = 'P2'")
        ' Only P2 is corrected, and a point's first reading keeps its own depth.
        Assert.Equal("P1,;P1,;P1,;P2,1", oProject.Query(Corrected))
        oProject.Run("POINT", "DCTDepthCorrectionDueToInclination", "PointID = 'P2'")
        ' The expected P1 steps are 1 × cos 60° = 0.5, then 0.866025, which equals the cosine of
        ' the mean of 60 and 0.
        Assert.Equal("P1,0;P1,0.5;P1,1.366025;P2,1", oProject.Query(Corrected))
    End Sub

    <Fact>
    Public Sub FromSelectionCommandOnAGridWithoutPointIDFails()
        Dim oRules As BelleliaHost.Rules = TestProject.WithReadings().Rules("CPT_GLOBAL_PARAMETERS", "DCTTransferSumGeolSolcFromSelection")
        ' The CPT_GLOBAL_PARAMETERS grid has no PointID field, so the selection command must fail
        ' and name that field.
        Assert.False(BelleliaHost.Host.Run(oRules))
        Assert.Contains("PointID", oRules.ErrorMessage)
    End Sub
End Class
