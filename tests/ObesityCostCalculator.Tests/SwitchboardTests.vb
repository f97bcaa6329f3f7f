''' <summary>
''' The switchboard's other jobs: Show costs, the reset offer, Clear, Load, Exit.
''' </summary>
Public Class SwitchboardTests

    Public Sub New()
        ' LoadData gives each test a fresh set of inputs.
        LoadData()
    End Sub

    <Fact>
    Public Sub ShowCosts_RefusesWhileAnInputIsMissing_ElseOpensTheOutput()
        Using dlg As New Dialogs
            frmSwitchboard.DefInstance.Show()
            ' With no inputs entered, Calc Costs refuses and shows one error.
            frmSwitchboard.DefInstance.btnCalcCosts.PerformClick()
            Assert.Equal(1, dlg.Seen.Count)
            Assert.StartsWith("Error!: At least one of the calculator's necessary inputs is missing.", dlg.Seen(0))
            Assert.Null(Shown("frmOutput"))
            WizardTests.EnterAll()
            frmOutput.DefInstance.Close()
            frmSwitchboard.DefInstance.Show()
            ' With every input present, the second click opens the output without a further
            ' message, so the count stays at 1.
            frmSwitchboard.DefInstance.btnCalcCosts.PerformClick()
            Assert.Equal(1, dlg.Seen.Count)
        End Using
        Assert.NotNull(Shown("frmOutput"))
        Assert.Equal("Industry", frmOutput.DefInstance.lvwInputs.Items(0).Text)
        ' Column 6 of the first input row holds the name of industry 3.
        Assert.Equal("Manufacturing", frmOutput.DefInstance.lvwInputs.Items(0).SubItems(6).Text)
    End Sub

    <Theory>
    <InlineData("Yes", -1, "frmIndustry")>
    <InlineData("No", 3, "frmIndustry")>
    <InlineData("Cancel", 3, "frmSwitchboard")>
    Public Sub InputWithInputsPresent_OffersToResetThem(ByVal sAnswer As String, ByVal nIndustryAfter As Integer, ByVal sFormAfter As String)
        Using dlg As New Dialogs
            ' Fills every input, including industry 3, so the switchboard has inputs to offer to
            ' reset.
            WizardTests.EnterAll()
            frmOutput.DefInstance.Close()
        End Using
        ' The answer goes to "Reset inputs?"; "OK" covers any message that follows.
        Using dlg As New Dialogs(sAnswer, "OK")
            frmSwitchboard.DefInstance.Show()
            frmSwitchboard.DefInstance.btnInput.PerformClick()
            Assert.StartsWith("Reset inputs?", dlg.Seen(0))
        End Using
        ' Yes clears the industry to -1, No keeps 3, and Cancel keeps 3 and stays on the
        ' switchboard.
        Assert.Equal(nIndustryAfter, dsObesity.Tables("InIndustry").Rows(1)(1))
        Assert.NotNull(Shown(sFormAfter))
    End Sub

    <Fact>
    Public Sub ClearCurrentInputs_AsksFirst()
        ' Puts values in so Clear has something to remove.
        dsObesity.Tables("InIndustry").Rows(1)(1) = 2
        dsObesity.Tables("InCounts_Ob1").Rows(1)(1) = 7
        ' The first Clear is answered No and cancelled; the second is answered Yes and clears.
        Using dlg As New Dialogs("No", "OK", "Yes", "OK")
            frmSwitchboard.DefInstance.Show()
            frmSwitchboard.DefInstance.btnReset.PerformClick()
            Assert.Equal(2, dsObesity.Tables("InIndustry").Rows(1)(1))
            frmSwitchboard.DefInstance.btnReset.PerformClick()
            ' Only the titles before the first colon are compared.
            Assert.Equal({"Confirm Clear", "Cancelled", "Confirm Clear", "Inputs cleared"}, dlg.Seen.Select(Function(s) s.Split(":"c)(0)).ToArray())
        End Using
        Assert.Equal(-1, dsObesity.Tables("InIndustry").Rows(1)(1))
        ' Cleared counts go back to 0 stored as Long.
        Assert.Equal(0L, dsObesity.Tables("InCounts_Ob1").Rows(1)(1))
    End Sub

    <Fact>
    Public Sub LoadSavedInputs_ReadsAnOccFile_AndRefusesOtherFiles()
        Dim sFile As String = Path.Combine(Path.GetTempPath(), "occtest.occ")
        dsObesity.Tables("InIndustry").Rows(1)(1) = 4
        dsObesity.Tables("InScen1Name").Rows(1)(1) = "Walking club"
        SaveInputs(sFile)
        ' A copy under a .txt name is used to check that other extensions are refused.
        File.Copy(sFile, sFile & ".txt", True)
        ' LoadData resets the inputs, so only a successful load can bring 4 and "Walking club"
        ' back.
        LoadData()
        ' Open and OK for the refused .txt file, then Open and OK for the .occ file.
        Using dlg As New Dialogs("Open", "OK", "Open", "OK")
            frmSwitchboard.DefInstance.Show()
            frmSwitchboard.DefInstance.dlgOpen.FileName = sFile & ".txt"
            frmSwitchboard.DefInstance.btnLoadInputs.PerformClick()
            ' After the refusal the industry is still the cleared -1.
            Assert.Equal(-1, dsObesity.Tables("InIndustry").Rows(1)(1))
            frmSwitchboard.DefInstance.dlgOpen.FileName = sFile
            frmSwitchboard.DefInstance.btnLoadInputs.PerformClick()
            Assert.StartsWith("Loading saved inputs cancelled", dlg.Seen(1))
            Assert.StartsWith("Inputs reset", dlg.Seen(3))
        End Using
        Assert.Equal(4, dsObesity.Tables("InIndustry").Rows(1)(1))
        Assert.Equal("Walking club", dsObesity.Tables("InScen1Name").Rows(1)(1))
    End Sub

    <Fact>
    Public Sub Exit_WritesTheDataFile_ThatTheNextStartReads()
        ' Points the data file at a temp path so Exit does not overwrite the program's own file.
        sDataFile = Path.Combine(Path.GetTempPath(), "occdata.xml")
        dsObesity.Tables("InIndustry").Rows(1)(1) = 6
        dsObesity.Tables("InCountTotal_OW").Rows(1)(1) = 120L
        frmSwitchboard.DefInstance.Show()
        frmSwitchboard.DefInstance.btnExit.PerformClick()
        ' Application.Exit leaves a quit message for this thread; a modal loop takes it here so
        ' that the later tests' dialogs run.
        Using dlg As New Dialogs, frm As New Form
            frm.ShowDialog()
        End Using
        Dim ds As New DataSet
        ds.ReadXml(sDataFile, XmlReadMode.Auto)
        Assert.Equal(6, ds.Tables("InIndustry").Rows(1)(1))
        Assert.Equal(120L, ds.Tables("InCountTotal_OW").Rows(1)(1))
        ' The column comes back typed as Long, so the written file carries its column types.
        Assert.Equal(GetType(Long), ds.Tables("InCountTotal_OW").Columns(1).DataType)
    End Sub

End Class
