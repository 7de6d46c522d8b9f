''' <summary>The configuration, data correction and information windows, each closed by the test.</summary>
Public Class WindowTests

    ''' <summary>
    ''' Registers the edit before the caller runs the command, since the window blocks that call.
    ''' The edit and the button click then happen once the window is open.
    ''' </summary>
    Private Shared Sub EditAndClose(ByVal sButton As String, ByVal oEdit As Action(Of DataGridView))
        TestProject.WhenWindowOpens(Sub(frmEdit)
                                        oEdit(TestProject.Control(Of DataGridView)(frmEdit, "dgvRows"))
                                        TestProject.Control(Of Button)(frmEdit, sButton).PerformClick()
                                    End Sub)
    End Sub

    <Fact>
    Public Sub FormulaWindowSavesOnOKAndNothingOnCancel()
        Dim oProject As New TestProject
        ' The project has no readings. Only the global parameters row matters here.
        EditAndClose("btnOK", Sub(dgvRows) dgvRows.Rows(0).Cells("Area_Ratio").Value = "0.5")
        oProject.Run("POINT", "DCTFormulaConfiguration")
        ' The edit is ended, as when the user leaves the row, so that only Cancel keeps it out.
        EditAndClose("btnCancel", Sub(dgvRows)
                                      dgvRows.Rows(0).Cells("Area_Ratio").Value = "0.1"
                                      ' Pushes the value into the bound data source, as leaving
                                      ' the row would. This makes Cancel, and not a missed commit,
                                      ' the only thing that keeps the 0.1 from being saved.
                                      dgvRows.BindingContext(dgvRows.DataSource).EndCurrentEdit()
                                  End Sub)
        oProject.Run("POINT", "DCTFormulaConfiguration")
        ' The 0.5 saved by OK survives the cancelled 0.1, and the other two columns keep 0.
        Assert.Equal("0,0.5,0", oProject.Query("SELECT Suppress_Automatic_Calculation, Area_Ratio, Filter_Interval FROM CPT_GLOBAL_PARAMETERS"))
    End Sub

    <Fact>
    Public Sub DescriptionWindowAddsARow()
        Dim oProject As TestProject = TestProject.WithReadings()
        EditAndClose("btnOK", Sub(dgvRows)
                                  ' The new row takes index 3, after the three WithReadings
                                  ' descriptions.
                                  TestProject.Control(Of Button)(dgvRows.FindForm(), "btnAddRow").PerformClick()
                                  dgvRows.Rows(3).Cells("Description").Value = "Gravel"
                                  dgvRows.Rows(3).Cells("Qc_Min").Value = "20"
                              End Sub)
        oProject.Run("POINT", "AddInSetCptDescConsistencyConfig")
        ' BelleliaRecID > 2 selects the third seeded row and the added one. The Qc_Max cell left
        ' unset comes back as NULL, shown as an empty field.
        Assert.Equal("Peat,,;Gravel,20,", oProject.Query("SELECT Description, Qc_Min, Qc_Max FROM CPT_DESC_CONSISTENCY WHERE BelleliaRecID > 2"))
    End Sub

    <Fact>
    Public Sub DataCorrectionWindowCorrectsAReadingOfTheGridsPoints()
        Dim oProject As TestProject = TestProject.WithReadings()
        Dim iRows As Integer
        EditAndClose("btnOK", Sub(dgvRows)
                                  ' The grid filter limits the window to CPT2's single reading.
                                  iRows = dgvRows.Rows.Count
                                  dgvRows.Rows(0).Cells("Qc").Value = "7"
                              End Sub)
        oProject.Run("POINT", "DCTDataCorrectionTool", "PointID = 'CPT2'")
        Assert.Equal(1, iRows)
        ' Only CPT2's Qc changes. CPT1's readings keep 2, 10 and 0.
        Assert.Equal("CPT1,2;CPT1,10;CPT1,0;CPT2,7", oProject.Query("SELECT PointID, Qc FROM CPT_DATA"))
    End Sub

    <Fact>
    Public Sub LicensingBoxShowsTheCompanyTheHostHolds()
        Dim oRules As BelleliaHost.Rules = New TestProject().Rules("POINT", "DCTLicensing")
        oRules.BelleliaConfig.CompanyName = "Acme Geo"
        Dim sText As String = Nothing
        TestProject.WhenWindowOpens(Sub(frmBox)
                                        ' Mono's message box keeps its text in the field msgbox_text.
                                        sText = CStr(frmBox.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frmBox))
                                        frmBox.Close()
                                    End Sub)
        Assert.True(BelleliaHost.Host.Run(oRules), oRules.ErrorMessage)
        Assert.Contains("Licensed to: Acme Geo", sText)
    End Sub
End Class
