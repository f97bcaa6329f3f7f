Imports System.Drawing.Printing

''' <summary>
''' frmOutput's buttons, with the inputs entered through the wizard.
''' </summary>
Public Class OutputTests

    Private frm As frmOutput
    ''' <summary>
    ''' A temp folder shared by this class's tests for the files they save.
    ''' </summary>
    Private sDir As String = Path.Combine(Path.GetTempPath(), "occ-output-tests")

    Public Sub New()
        LoadData()
        ' CreateDirectory does nothing if the folder already exists, so each construction can call
        ' it.
        Directory.CreateDirectory(sDir)
        Using dlg As New Dialogs
            WizardTests.EnterAll()
        End Using
        frm = frmOutput.DefInstance
    End Sub

    <Fact>
    Public Sub SaveOutput_WritesTheThreeTablesWithTheirNotes()
        Dim sFile As String = Path.Combine(sDir, "report.csv")
        ' Removes the previous run's report so the read below sees only this save.
        File.Delete(sFile)
        frm.cboScenName1.Text = "Walking club"
        ' The file name is set before clicking; Dialogs answers "Save" to the save dialog.
        frm.dlgSaveOut.FileName = sFile
        Using dlg As New Dialogs("Save")
            frm.btnSaveTextFile.PerformClick()
        End Using
        Dim sText As String = File.ReadAllText(sFile)
        Assert.Contains("INPUT SUMMARY", sText)
        ' In the CSV, medical costs are written without thousands separators. 21000 + 27000 +
        ' 20400 + 17400 = 85800 in the total column.
        Assert.Contains("Total annual medical costs attributable to high BMI*,$21000,$27000,$20400,$17400,$85800,", sText)
        ' Line breaks are normalised to CRLF, and a doubled CR is collapsed, so the check holds
        ' whichever break the writer used.
        Assert.Contains("INTERVENTION MODULE" & vbCrLf & ",Walking club,Scenario 2,", sText.Replace(vbLf, vbCrLf).Replace(vbCr & vbCrLf, vbCrLf))
        Assert.Contains("Expected participation rate,50%,50%,", sText)
        Assert.Contains("Predicted number of participants per year,90,90,", sText)
        Assert.Contains("  + Expected participation rate: Share of the target population", sText)
    End Sub

    <Fact>
    Public Sub PrintPreview_RendersFourPages_AndPrintOffersThePrinter()
        ' "Close" answers the preview window and "Cancel" the printer dialog; the test expects two
        ' dialogs and no error.
        Using dlg As New Dialogs("Close", "Cancel")
            frm.btnPrintPreview.PerformClick()
            frm.btnPrint.PerformClick()
            Assert.Equal(2, dlg.Seen.Count)
            Assert.DoesNotContain(dlg.Seen, Function(s) s.Contains("Error"))
        End Using
        ' BuildBenefitsList is private, so it is called through reflection to get the same
        ' intervention list the buttons print.
        Dim lvwBenefits As ListView = GetType(frmOutput).GetMethod("BuildBenefitsList", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing)
        Dim doc As New PrintHandler(frm.lvwInputs, frm.lvwCosts, lvwBenefits)
        Dim preview As New PreviewPrintController
        ' Printing to a PreviewPrintController renders the pages in memory, so the page count can
        ' be read without a printer.
        doc.PrintController = preview
        doc.Print()
        Assert.Equal(4, preview.GetPreviewPageInfo().Length)
        ' After printing, the benefits list carries the continuation title.
        Assert.Equal("Intervention Module (cont'd)", lvwBenefits.Text)
    End Sub

    <Fact>
    Public Sub Report_PrintsWithoutAnInterventionList_AndLeavesMissingCellsBlank()
        ' Holds page 2's image for each of the two runs.
        Dim pages As Byte()() = {Nothing, Nothing}
        For n As Integer = 0 To 1
            Dim lvw As New ListView
            For c As Integer = 0 To 5
                lvw.Columns.Add("Column " & c)
            Next
            Dim row As ListViewItem = lvw.Items.Add("Total")
            row.SubItems.Add("$5")
            ' The second list's row has its missing cells, empty.
            If n = 1 Then row.SubItems.AddRange({"", "", "", ""})
            ' No intervention list is passed, yet the report still prints four pages.
            Dim doc As New PrintHandler(frm.lvwInputs, lvw, Nothing) With {.Title = "Report"}
            Dim preview As New PreviewPrintController
            doc.PrintController = preview
            doc.Print()
            Assert.Equal(4, preview.GetPreviewPageInfo().Length)
            Using ms As New MemoryStream
                preview.GetPreviewPageInfo()(1).Image.Save(ms, Drawing.Imaging.ImageFormat.Png)
                pages(n) = ms.ToArray()
            End Using
        Next
        ' Identical images show that missing cells print the same as empty ones.
        Assert.Equal(pages(1), pages(0))
    End Sub

    <Fact>
    Public Sub SaveInputs_ThenClearAndLoad_BringsTheSameInputsAndCostsBack()
        Dim sFile As String = Path.Combine(sDir, "inputs")
        ' The save adds the .occ extension, so the old file is deleted by that name.
        File.Delete(sFile & ".occ")
        frm.cboScenName2.Text = "Cafeteria"
        frm.dlgSaveIn.FileName = sFile
        ' Keeps the total medical cost (column 5) to check it survives the save, clear and load.
        Dim sCosts As String = frm.lvwCosts.Items(0).SubItems(5).Text
        ' Answers in order: Save for the save dialog, Yes and OK to clear, then Open and OK to
        ' load.
        Using dlg As New Dialogs("Save", "Yes", "OK", "Open", "OK")
            frm.btnSaveInputs.PerformClick()
            Assert.True(File.Exists(sFile & ".occ"))
            frm.btnClose.PerformClick()
            frmSwitchboard.DefInstance.btnReset.PerformClick()
            ' -1 is the industry value after Clear, which shows the inputs really were emptied
            ' before loading.
            Assert.Equal(-1, dsObesity.Tables("InIndustry").Rows(1)(1))
            frmSwitchboard.DefInstance.dlgOpen.FileName = sFile & ".occ"
            frmSwitchboard.DefInstance.btnLoadInputs.PerformClick()
            frmSwitchboard.DefInstance.btnCalcCosts.PerformClick()
            Assert.StartsWith("Inputs reset", dlg.Seen(4))
            Assert.Equal(5, dlg.Seen.Count)
        End Using
        ' Calc Costs opened a new output form, so DefInstance is read again.
        frm = frmOutput.DefInstance
        Assert.Equal(sCosts, frm.lvwCosts.Items(0).SubItems(5).Text)
        Assert.Equal("Cafeteria", frm.cboScenName2.Text)
    End Sub

    <Fact>
    Public Sub HelpButtons_ShowTheirTopics_AndBackAndReturnNavigate()
        frm.tabOutput.SelectedTab = frm.tpgIntn
        frm.btnHelpIBROI.PerformClick()
        Assert.Equal("Do cumulative savings meet or exceed cumulative costs?", CType(Shown("frmHelp"), frmHelp).lblTopic.Text)
        frm.btnHelpIBDiscRate.PerformClick()
        ' The first help window may still be open, so any open frmHelp with the second topic is
        ' accepted.
        Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is frmHelp AndAlso CType(f, frmHelp).lblTopic.Text = "Annual discount rate")
        ' Back returns to frmWageBen and closes the output form.
        frm.btnBack.PerformClick()
        Assert.NotNull(Shown("frmWageBen"))
        Assert.Null(Shown("frmOutput"))
        Using dlg As New Dialogs
            ' Saving frmWageBen again opens the output form that Close is then clicked on.
            frmWageBen.DefInstance.btnSave.PerformClick()
        End Using
        frmOutput.DefInstance.btnClose.PerformClick()
        Assert.NotNull(Shown("frmSwitchboard"))
        Assert.Null(Shown("frmOutput"))
    End Sub

End Class
