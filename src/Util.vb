Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Module Util

    ''' <summary>
    ''' These are the Win32 identifiers for the system menu's Close command and the WM_SYSCOMMAND
    ''' message that carries it.
    ''' </summary>
    Public Const SC_CLOSE As Integer = &HF060
    Public Const WM_SYSCOMMAND As Integer = &H112

    Public frmMain As frmWelcome
    Public dsObesity As DataSet
    ''' <summary>
    ''' The key and IV strings are turned into ASCII bytes, so RijndaelManaged only accepts them if
    ''' the key encodes to 16, 24 or 32 bytes and the IV to 16 bytes. The data file only decrypts
    ''' with the same pair it was encrypted with.
    ''' </summary>
    Public sEncKey As String = "ENCRYPTION_KEY16"                                        'Encryption/decryption key for the data file
    Public sEncIV As String = "ENCRYPTION_IV_16"                                         'Encryption/decryption initializer for the data file
    Public sDataFile As String

    Sub Main()

        ' The data file must sit in the same folder as the executable. The .xml file is the
        ' fallback when no .enc file exists there.
        sDataFile = Path.GetDirectoryName(Application.ExecutablePath) & "\ObesityCostCalculatorData.enc"
        If File.Exists(sDataFile) Then
            'Open ObesityCostCalculatorData.enc
            Try
                LoadEncryptedDataset(dsObesity, sDataFile, sEncKey, sEncIV)
            Catch eX As Exception
                MessageBox.Show("Unable to load data files", "File Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub
            End Try
        Else
            'For debugging
            sDataFile = sDataFile.Replace(".enc", ".xml")
            If File.Exists(sDataFile) Then
                'Open ObesityCostCalculatorData.xml
                dsObesity = New DataSet
                Try
                    dsObesity.ReadXml(sDataFile, XmlReadMode.Auto)
                Catch eX As Exception
                    MessageBox.Show("Unable to load data files", "File Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End Try
            Else
                'Neither file found, so exit
                MessageBox.Show("Unable to load data files", "File Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
        End If

        'Use ReadOnly for all cell in all the main data tables (those who's names start with "Table" or "List")
        'After the initial load, Visual Studio changes the DataSet's xsd file so all Table\List columns are set with
        ' the AutoIncrement property so their values are ReadOnly because Autoincrement = True.
        Dim dt As DataTable
        Dim dc As DataColumn
        For Each dt In dsObesity.Tables
            ' Input tables start with "In" and stay writable, because ResetModel, LoadInputs and
            ' the forms assign to them. Only the reference tables are locked.
            If dt.TableName.StartsWith("Table") Or dt.TableName.StartsWith("List") Then
                For Each dc In dt.Columns
                    dc.ReadOnly = True
                Next
            End If
        Next

        frmMain = New frmWelcome
        ' Run blocks until the main form closes, which ends the program.
        Application.Run(frmMain)

    End Sub

    Public Sub SetControlTextVisible(ByVal ctrl As Control, ByVal sValue As String)
        SetControlTextVisible(ctrl, sValue, 0)
    End Sub

    Public Sub SetControlTextVisible(ByVal ctrl As Control, ByVal sValue As String, ByVal nTag As Integer)
        'This small subroutine made debugging the next line much easier :)
        ctrl.Visible = True
        ctrl.Text = sValue
        ' A tag of 0 leaves the existing Tag unchanged, so 0 cannot be stored through this
        ' overload.
        If nTag Then ctrl.Tag = nTag
    End Sub

    ''' <summary>
    ''' This is a depth-first search over child controls. It returns the first control whose name
    ''' matches exactly, case included, or Nothing if none matches.
    ''' </summary>
    Public Function FindControl(ByVal Container As Control, _
      ByVal sControlName As String) As Control
        'Container - The control to look into
        'sControlName - The name of the control to look for

        'a Control object to store the found control
        Dim ctrlLoop As Control

        For Each ctrlLoop In Container.Controls

            'if the name is the what we are looking for, then found, since all control names are unique
            If ctrlLoop.Name.CompareTo(sControlName) = 0 Then
                'we found the control, set the return value
                FindControl = ctrlLoop
                Exit Function
            Else
                'if the control has children then look for the name
                If ctrlLoop.HasChildren Then

                    ' Reassigning the loop variable does not disturb the For Each enumeration. The
                    ' next pass takes the next child.
                    ctrlLoop = FindControl(ctrlLoop, sControlName)

                    'something was returned from the previous call
                    If Not ctrlLoop Is Nothing Then
                        'we found the control, set the return value
                        FindControl = ctrlLoop
                        Exit Function
                    End If
                End If
            End If
        Next ctrlLoop

    End Function 'FindControl


    Public Sub AutoSizeListView(ByVal lvwSource As ListView)
        Dim c As ColumnHeader
        For Each c In lvwSource.Columns
            ' A width of -1 sizes each column to its widest item text, not to its header.
            c.Width = -1
        Next
    End Sub

    Public Function GetAppVersion() As String
        Dim version As System.Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version()
        ' Major.Minor.Build only; the Revision number is left out.
        GetAppVersion = version.Major.ToString & "." & version.Minor.ToString & "." & version.Build.ToString
    End Function

    ''' <summary>
    ''' Every scalar input table keeps its value at row index 1, column 1, so each table needs at
    ''' least two rows. When an error jumps to ErrorHandler, the assignments made before it stay in
    ''' place, leaving a partly reset model.
    ''' </summary>
    Public Sub ResetModel()
        'Resets all input values in the dataset to their defaults.

        On Error GoTo ErrorHandler
        Dim i As Integer
        With dsObesity
            'InTables
            .Tables("InIndustry").Rows(1).Item(1) = -1
            .Tables("InState").Rows(1).Item(1) = -1
            .Tables("InObeseCountPick").Rows(1).Item(1) = -1
            .Tables("InEmpCountPick").Rows(1).Item(1) = -1
            .Tables("InCountTotal_Ob1").Rows(1).Item(1) = 0
            .Tables("InCountTotal_Ob2").Rows(1).Item(1) = 0
            .Tables("InCountTotal_Ob3").Rows(1).Item(1) = 0
            .Tables("InCountTotal_OW").Rows(1).Item(1) = 0
            .Tables("InEmpCountTotal").Rows(1).Item(1) = 0
            .Tables("InBenefitsPercentPick").Rows(1).Item(1) = -1
            .Tables("InHourlyWagePick").Rows(1).Item(1) = -1
            .Tables("InBenefitsMult").Rows(1).Item(1) = 33
            .Tables("InPrevSource").Rows(1).Item(1) = "Industry"
            .Tables("InScen1Name").Rows(1).Item(1) = "Scenario 1"
            .Tables("InScen2Name").Rows(1).Item(1) = "Scenario 2"
            .Tables("InScen1IntnTargetPop").Rows(1).Item(1) = 0
            .Tables("InScen2IntnTargetPop").Rows(1).Item(1) = 0
            .Tables("InScen1IntnPartRate").Rows(1).Item(1) = 0.5
            .Tables("InScen2IntnPartRate").Rows(1).Item(1) = 0.5
            .Tables("InIntnWgtUnit").Rows(1).Item(1) = "lbs"
            .Tables("InScen1IntnWgtMeasure").Rows(1).Item(1) = "Value"
            .Tables("InScen2IntnWgtMeasure").Rows(1).Item(1) = "Value"
            .Tables("InScen1IntnWgtNumberLoss_Yr1").Rows(1).Item(1) = 0
            .Tables("InScen1IntnWgtNumberLoss_Yr2").Rows(1).Item(1) = 0
            .Tables("InScen2IntnWgtNumberLoss_Yr1").Rows(1).Item(1) = 0
            .Tables("InScen2IntnWgtNumberLoss_Yr2").Rows(1).Item(1) = 0
            .Tables("InScen1IntnWgtPctLoss_Yr1").Rows(1).Item(1) = 0
            .Tables("InScen1IntnWgtPctLoss_Yr2").Rows(1).Item(1) = 0
            .Tables("InScen2IntnWgtPctLoss_Yr1").Rows(1).Item(1) = 0
            .Tables("InScen2IntnWgtPctLoss_Yr2").Rows(1).Item(1) = 0
            .Tables("InScen1IntnYrsEffect").Rows(1).Item(1) = 20
            .Tables("InScen2IntnYrsEffect").Rows(1).Item(1) = 20
            .Tables("InScen1IntnCostUnit").Rows(1).Item(1) = 0
            .Tables("InScen2IntnCostUnit").Rows(1).Item(1) = 0
            .Tables("InScen1IntnCost_Yr1").Rows(1).Item(1) = 0
            .Tables("InScen1IntnCost_Yr2").Rows(1).Item(1) = 0
            .Tables("InScen2IntnCost_Yr1").Rows(1).Item(1) = 0
            .Tables("InScen2IntnCost_Yr2").Rows(1).Item(1) = 0
            .Tables("InScen1IntnCopay").Rows(1).Item(1) = 0
            .Tables("InScen2IntnCopay").Rows(1).Item(1) = 0
            .Tables("InScen1IntnWorkDaysLost_Yr1").Rows(1).Item(1) = 0
            .Tables("InScen1IntnWorkDaysLost_Yr2").Rows(1).Item(1) = 0
            .Tables("InScen2IntnWorkDaysLost_Yr1").Rows(1).Item(1) = 0
            .Tables("InScen2IntnWorkDaysLost_Yr2").Rows(1).Item(1) = 0
            .Tables("InScen1IntnYrsCosts").Rows(1).Item(1) = 20
            .Tables("InScen2IntnYrsCosts").Rows(1).Item(1) = 20
            .Tables("InDiscountRate").Rows(1).Item(1) = 0.03
            .Tables("InScen1IntnCBAUnit").Rows(1).Item(1) = 0
            .Tables("InScen2IntnCBAUnit").Rows(1).Item(1) = 0
        End With

        'InCountTables
        For i = 1 To 9
            With dsObesity
                .Tables("InCounts_Ob1").Rows(i).Item(1) = 0
                .Tables("InCounts_Ob2").Rows(i).Item(1) = 0
                .Tables("InCounts_Ob3").Rows(i).Item(1) = 0
                .Tables("InCounts_OW").Rows(i).Item(1) = 0
                .Tables("InEmpCounts").Rows(i).Item(1) = 0
                .Tables("InBenefitsPercents").Rows(i).Item(1) = 0
                .Tables("InHourlyWagesNoBens").Rows(i).Item(1) = 0
                .Tables("InBensHourlyWages").Rows(i).Item(1) = 0
                .Tables("InBensBens").Rows(i).Item(1) = 0
            End With
        Next i

        ' This is reached only when every assignment succeeded. Any error skips to ErrorHandler
        ' instead.
        MsgBox("All calculator inputs have been cleared.", MsgBoxStyle.OkOnly, "Inputs cleared")

        Exit Sub
ErrorHandler:
        MessageBox.Show(Err.Description, "ResetModel Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)

    End Sub

    Public Sub SaveInputs(ByVal sFile As String)
        Dim dsInputs As New DataSet
        Dim dt As DataTable
        Try
            'Add input tables to new data set
            For Each dt In dsObesity.Tables
                If dt.TableName.StartsWith("In") Then
                    ' A DataTable can belong to only one DataSet, so a copy is added. This leaves
                    ' the live tables in dsObesity.
                    dsInputs.Tables.Add(dt.Copy)
                End If
            Next dt
        Catch eX As Exception

            MessageBox.Show(eX.Message, "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
        Try
            'Write input data set to XML file
            dsInputs.WriteXml(sFile, XmlWriteMode.WriteSchema)
        Catch eX As Exception
            MessageBox.Show(eX.Message, "Save Error", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try

        dsInputs = Nothing

    End Sub

    ''' <summary>
    ''' If the file cannot be read, dsInputs stays empty and the second loop changes nothing. Every
    ''' table in the file is taken, whatever its name. Tables not in the file keep their current
    ''' values.
    ''' </summary>
    Public Function LoadInputs(ByVal sFile As String) As Boolean

        'Returns True if the file was successfully loaded
        '---Does not check the inputs for anything except that the file could be read,
        '-----not even that the file is an ObesityCostCalculator input file.

        Dim dsInputs As New DataSet
        Dim dt As DataTable
        LoadInputs = True

        Try
            'Load the XML input file to a data set
            dsInputs.ReadXml(sFile, XmlReadMode.Auto)
        Catch eX As Exception
            MessageBox.Show("There was a problem reading the .occ file, therefore no inputs were loaded.  Please check to be sure that it has not been altered from the .occ generated by the calculator.", "Load Error", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            LoadInputs = False
        End Try

        Try
            'Add the new input ("In") tables to the main data set  
            For Each dt In dsInputs.Tables
                'Remove old input table from main data set before adding new one
                If dsObesity.Tables.Contains(dt.TableName) Then
                    ' Table names must be unique within the DataSet, so the old table is removed
                    ' before its replacement is added. If an error occurs partway, the tables
                    ' already replaced stay replaced even though False is returned.
                    dsObesity.Tables.Remove(dt.TableName)
                End If
                ' The copy is needed because dt still belongs to dsInputs.
                dsObesity.Tables.Add(dt.Copy)
            Next
        Catch eX As Exception
            MessageBox.Show("There was a problem reading the data from the .occ file, therefore no inputs were loaded.  Please check to be sure that it has not been altered from the .occ generated by the calculator.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            LoadInputs = False
        End Try

        dsInputs = Nothing

    End Function

    Public Function SaveOutput(ByVal sFile As String, ByVal lvwInputs As ListView, ByVal lvwCosts As ListView, ByVal lvwBenefits As ListView) As Boolean

        'Returns True if the file was successfully saved
        Dim sw As StreamWriter
        ' The writer is created outside the Try, so an open failure goes to the caller before the
        ' cursor changes. False overwrites any existing file.
        sw = New StreamWriter(sFile, False)
        Cursor.Current = Cursors.WaitCursor

        Try
            sw.WriteLine("Obesity Cost Calculator Report (" & Now() & ")")
            sw.WriteLine()
            sw.WriteLine("INPUT SUMMARY")

            If SaveListView(sw, lvwInputs) = False Then
                SaveOutput = False
                ' Exit Function inside the Try still runs the Finally, so the file is closed and
                ' the cursor restored.
                Exit Function
            End If

            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine("ESTIMATED ANNUAL COSTS")

            If SaveListView(sw, lvwCosts) = False Then
                SaveOutput = False
                Exit Function
            End If

            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine("INTERVENTION MODULE")

            If SaveListView(sw, lvwBenefits) = False Then
                SaveOutput = False
                Exit Function
            End If

        Catch eX As Exception
            MsgBox("Error Saving " & sFile & vbLf & vbLf & eX.Message, MsgBoxStyle.Exclamation, "Save Error")
            SaveOutput = False
            Exit Function
        Finally
            sw.Close()
            Cursor.Current = Cursors.Default
        End Try

        SaveOutput = True

    End Function


    Private Function SaveListView(ByVal sw As StreamWriter, ByVal lvwSource As ListView) As Boolean

        'Returns True if the file was successfully saved
        Dim bHasHdr As Boolean = False
        Dim c As ColumnHeader
        For Each c In lvwSource.Columns
            ' A header row is written only when at least one column has header text.
            If c.Text.Length > 0 Then
                bHasHdr = True
                Exit For
            End If
        Next c
        Try
            If bHasHdr Then
                For Each c In lvwSource.Columns
                    sw.Write(c.Text & ",")
                Next
                sw.WriteLine()
            End If
            Dim i As ListViewItem
            Dim j As Integer
            For Each i In lvwSource.Items
                For j = 0 To i.SubItems.Count - 1
                    ' Commas are stripped from cell text so that values such as "1,234" stay in
                    ' one column. Every field, including the last, is followed by a comma.
                    sw.Write(i.SubItems(j).Text.Replace(",", "") & ",")
                Next
                sw.WriteLine()
            Next

            sw.WriteLine()

            ' The footnotes are chosen by control name, so renaming one of these ListViews drops
            ' its notes.
            If lvwSource.Name = "lvwInputs" Then
                sw.WriteLine("Unless otherwise specified italicized inputs have been estimated by the calculator using industry-specific averages.")
                sw.WriteLine("Prevalence estimates based on data from NHIS BRFSS and NHANES.  Compensation estimates based on CPS and NHIS.*")
            ElseIf lvwSource.Name = "lvwCosts" Then
                sw.WriteLine("High-BMI attributable cost estimates represent the expected additional costs per year due to overweight and obesity (2007$).")
                sw.WriteLine("Cost estimates based on data from NHIS and MEPS. All costs of high BMI are assumed to accrue to employers. Actual costs ")
                sw.WriteLine("may be higher or lower than those presented.  Total costs may not equal the sum of medical and work loss costs due to rounding.")
            End If

            ' The costs section has no "*Notes:" line because it has no notes list.
            If lvwSource.Name <> "lvwCosts" Then
                sw.WriteLine("*Notes:")
            End If

            If lvwSource.Name = "lvwInputs" Then
                sw.WriteLine("  + NHIS = National Health Interview Survey")
                sw.WriteLine("  + BRFSS = Behavioral Risk Factor Surveillance System")
                sw.WriteLine("  + NHANES = National Health and Nutrition Examination Survey")
                sw.WriteLine("  + CPS = Current Population Survey")
            ElseIf lvwSource.Name = "lvwBenefits" Then
                sw.WriteLine("  + Target population: ""overwt"" = overweight / ""ob"" = obese")
                sw.WriteLine("  + Expected participation rate: Share of the target population likely to participate in the intervention. For example if the target population is Obese 3 then an expected participation rate of 50% means that half of the obese 3 individuals at the company will participate.")
                sw.WriteLine("  + Expected weight loss / percentage of weight lost: Expected weight loss resulting from participation in the intervention can be entered eitheras i) average pounds (lbs) or kilograms (kgs) or ii) average percent of body weight and is allowed to vary over time.")
                sw.WriteLine("  + Always express weight loss as relative to the initial baseline.")
                sw.WriteLine("     > For example when weight loss in both Year 1 and subsequent years is 10 lbs the intervention reduces weight by 10 lbs in Year 1 and maintains that new weight in following years.")
                sw.WriteLine("     > When weight loss is 10 lbs in Year 1 and 5 lbs in subsequent years the intervention initially reduces weight by 10 lbs but 5 lbs of weight regain occurs in subsequent years resulting in a net loss relative to initial weight of 5 lbs.")
                sw.WriteLine("     > Literature indicates that it is common for obesity interventions to be effective in the short run but less effective in the long run.")
                sw.WriteLine("  + Annual discount rate: The discount rate is used to convert the value of costs and savings in the future to current dollar values. It should equal the rate of return on investments after adjusting for inflation.")
                sw.WriteLine("  + Predicted number of participants per year: Estimated by applying the expected participation rate to the size of the target population. The size of the target population at the company is based on the prevalence estimates given in the Input Summary.")
                sw.WriteLine("  + Costs and benefits begin accruing in year 1.")
            End If

        Catch eX As Exception
            MsgBox("Error Saving File" & vbLf & vbLf & eX.Message, MsgBoxStyle.Exclamation, "Save Error")
            SaveListView = False
            Exit Function
        End Try
        SaveListView = True

    End Function

    Public Sub SaveEncryptedDataset(ByVal ds As DataSet, ByVal sFile As String, ByVal sKey As String, ByVal sIV As String)
        ' IgnoreSchema writes the data only. When it is read back with XmlReadMode.Auto, the
        ' schema is inferred from that data.
        SaveEncryptedDataset(ds, sFile, sKey, sIV, XmlWriteMode.IgnoreSchema)
    End Sub

    Public Sub SaveEncryptedDataset(ByVal ds As DataSet, ByVal sFile As String, ByVal sKey As String, ByVal sIV As String, ByVal nMode As XmlWriteMode)
        'Adds a Try/Catch

        'Saves a DataSet as an Encrypted XML file
        '
        'ds is empty or has data
        'sFile is full path and filename
        'sKey is for the Encryption/Decryption process. 
        '       Make it as long as possible to make it harder to decrypt.
        'sIV sets the initialization vector for the Encryption/Decryption process.

        'Turn strings into byte arrays
        Dim keyBytes As Byte() = Encoding.ASCII.GetBytes(sKey)
        Dim ivBytes As Byte() = Encoding.ASCII.GetBytes(sIV)

        'Initialize encryption/decryption BCL class 
        Dim rijndael As New RijndaelManaged

        Dim fs As FileStream = Nothing
        Dim cs As CryptoStream = Nothing

        Try
            'Open the output file
            fs = New FileStream(sFile, FileMode.Create)
            'Create the encryption container for that output file
            cs = New CryptoStream(fs, rijndael.CreateEncryptor(keyBytes, ivBytes), CryptoStreamMode.Write)

            'Write the data set directly to the encryption container
            ds.WriteXml(cs, nMode)
            ' This writes the last padded block before the streams are closed, so the file ends on
            ' a whole cipher block.
            cs.FlushFinalBlock()
        Catch eX As Exception
            ' The original exception is kept as InnerException, with the same message.
            Throw New Exception(eX.Message, eX)
        Finally
            ' Closing the CryptoStream also closes the FileStream under it, so fs is closed
            ' directly only when the CryptoStream was never created.
            If Not cs Is Nothing Then
                cs.Close()
            ElseIf Not fs Is Nothing Then
                fs.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' ds is ByRef so that a Nothing DataSet can be created here and handed back to the caller. A
    ''' DataSet that already holds tables has the file's data read into it.
    ''' </summary>
    Public Sub LoadEncryptedDataset(ByRef ds As DataSet, ByVal sFile As String, ByVal sKey As String, ByVal sIV As String)
        LoadEncryptedDataset(ds, sFile, sKey, sIV, XmlReadMode.Auto)
    End Sub

    Public Sub LoadEncryptedDataset(ByRef ds As DataSet, ByVal sFile As String, ByVal sKey As String, ByVal sIV As String, ByVal nMode As XmlReadMode)
        'Adds a Try/Catch

        'Turn strings into byte arrays
        Dim keyBytes As Byte() = Encoding.ASCII.GetBytes(sKey)
        Dim ivBytes As Byte() = Encoding.ASCII.GetBytes(sIV)

        'Loads an Encrypted XML file into a DataSet
        'ds is empty (or has Tables?)
        'sFile is full path and filename
        'sKey is for the Encryption/Decryption process. 
        '       Make it as long as possible to make it harder to decrypt.
        'sIV sets the initialization vector for the Encryption/Decryption process.

        'We'll use an RijndaelManagedBCL Class
        Dim rijndael As New RijndaelManaged

        Dim fs As FileStream = Nothing
        Dim cs As CryptoStream = Nothing

        Try
            'Open the input file
            fs = New FileStream(sFile, FileMode.Open)
            'Create the input file decryption container
            cs = New CryptoStream(fs, rijndael.CreateDecryptor(keyBytes, ivBytes), CryptoStreamMode.Read)

            'Read from the input file decryption container into ds
            If ds Is Nothing Then
                ds = New DataSet
            End If
            'Read XmlMode.Auto makes sure that Relations in the saved data set are enforced in the read data set
            ds.ReadXml(cs, nMode)
        Catch eX As Exception
            Throw New Exception(eX.Message, eX)
        Finally
            ' Closing the CryptoStream also closes the FileStream under it, so fs is closed
            ' directly only when the CryptoStream was never created.
            If Not cs Is Nothing Then
                cs.Close()
            ElseIf Not fs Is Nothing Then
                fs.Close()
            End If
        End Try

    End Sub

    Public Sub EncryptFile(ByVal sInFile As String, ByVal sOutFile As String, ByVal sKey As String, ByVal sIV As String)
        'Adds a Try/Catch

        'sInFile is the full path & name of the file to be encrypted
        'sOutFile is the full path & name of the file to be output (encrypted)
        'sKey is for the Encryption/Decryption process. 
        '       Make it as long as possible to make it harder to decrypt.
        'sIV sets the initialization vector for the Encryption/Decryption process.

        Dim finStream As FileStream = Nothing
        Dim foutstream As FileStream = Nothing


        Try
            'Open the input file
            finStream = New FileStream(sInFile, FileMode.Open, FileAccess.Read)
        Catch eX As Exception
            Throw New Exception(eX.Message, eX)
        End Try

        Try
            'Open the output file
            foutstream = New FileStream(sOutFile, FileMode.Create, FileAccess.Write)
        Catch eX As Exception
            finStream.Close()
            Throw New Exception(eX.Message, eX)
        End Try


        'Turn strings into byte arrays
        Dim keyBytes As Byte() = Encoding.ASCII.GetBytes(sKey)
        Dim ivBytes As Byte() = Encoding.ASCII.GetBytes(sIV)

        Dim rijndael As New RijndaelManaged

        Dim cs As CryptoStream = Nothing
        Try
            'Create the encryption container for that output file
            cs = New CryptoStream(foutstream, rijndael.CreateEncryptor(keyBytes, ivBytes), CryptoStreamMode.Write)
        Catch eX As Exception
            finStream.Close()
            foutstream.Close()
            Throw New Exception(eX.Message, eX)
        End Try

        Try
            'Copy the contents of the input file to the output file
            Dim buffer(finStream.Length - 1) As Byte
            finStream.Read(buffer, 0, buffer.Length)
            cs.Write(buffer, 0, buffer.Length)
            cs.FlushFinalBlock()
        Catch eX As Exception
            Throw New Exception(eX.Message, eX)
        Finally
            finStream.Close()
            cs.Close()
        End Try

    End Sub

    Public Sub DecryptFile(ByVal sInFile As String, ByVal sOutFile As String, ByVal sKey As String, ByVal sIV As String)
        'Adds a Try/Catch

        'sInFile is the full path & name of the file to be decrypted
        'sOutFile is the full path & name of the file to be output (decrypted)
        'sKey and sIV are for the Encryption/Decryption process. 
        '       Make sKey as long as possible to make it harder to decrypt.
        'sIV sets the initialization vector for the Encryption/Decryption process.

        Dim finStream As FileStream = Nothing
        Dim foutstream As FileStream = Nothing

        Try
            'Open the file to be decrypted
            finStream = New FileStream(sInFile, FileMode.Open, FileAccess.Read)
        Catch eX As Exception
            Throw New Exception(eX.Message, eX)
        End Try

        Try
            'Open the file that will contain the decrypted file
            foutstream = New FileStream(sOutFile, FileMode.Create, FileAccess.Write)
        Catch eX As Exception
            finStream.Close()
            Throw New Exception(eX.Message, eX)
        End Try

        'Turn strings into byte arrays
        Dim keyBytes As Byte() = Encoding.ASCII.GetBytes(sKey)
        Dim ivBytes As Byte() = Encoding.ASCII.GetBytes(sIV)

        'Initialize encryption/decryption BCL class 
        Dim rijndael As New RijndaelManaged

        Dim cs As CryptoStream = Nothing
        Try
            'Create the input file decryption container
            cs = New CryptoStream(foutstream, rijndael.CreateDecryptor(keyBytes, ivBytes), CryptoStreamMode.Write)
        Catch eX As Exception
            finStream.Close()
            foutstream.Close()
            Throw New Exception(eX.Message, eX)
        End Try

        Try
            'Copy the contents of the input file to the output file
            Dim buffer(finStream.Length - 1) As Byte
            finStream.Read(buffer, 0, buffer.Length)
            cs.Write(buffer, 0, buffer.Length)
            cs.FlushFinalBlock()
        Catch eX As Exception
            Throw New Exception(eX.Message, eX)
        Finally
            finStream.Close()
            cs.Close()
        End Try


    End Sub


    Public Function SafeStrToInt(ByVal sValue As String) As Integer
        SafeStrToInt = SafeStrToInt(sValue, 0)
    End Function

    ''' <summary>
    ''' Any conversion failure returns nDefault, including non-numeric text, overflow, or a decimal
    ''' such as "3.5". A Nothing string converts to 0 rather than nDefault. Parsing follows the
    ''' current culture.
    ''' </summary>
    Public Function SafeStrToInt(ByVal sValue As String, ByVal nDefault As Integer) As Integer
        SafeStrToInt = nDefault
        Try
            SafeStrToInt = Convert.ToInt32(sValue)
        Catch eX As Exception
        End Try
    End Function

    Public Function SafeStrToLng(ByVal sValue As String) As Long
        SafeStrToLng = SafeStrToLng(sValue, 0)
    End Function

    ''' <summary>
    ''' The default is an Integer, so it cannot exceed the Integer range even though a Long is
    ''' returned.
    ''' </summary>
    Public Function SafeStrToLng(ByVal sValue As String, ByVal nDefault As Integer) As Long
        SafeStrToLng = nDefault
        Try
            SafeStrToLng = Convert.ToInt64(sValue)
        Catch eX As Exception
        End Try
    End Function

    Public Function SafeStrToSingle(ByVal sValue As String) As Single
        ' This overload parses as a Double and then narrows the result to Single.
        SafeStrToSingle = SafeStrToDouble(sValue, 0)
    End Function

    Public Function SafeStrToSingle(ByVal sValue As String, ByVal sngDefault As Single) As Single
        SafeStrToSingle = sngDefault
        Try
            SafeStrToSingle = Convert.ToSingle(sValue)
        Catch eX As Exception
        End Try
    End Function

    Public Function SafeStrToDouble(ByVal sValue As String) As Double
        SafeStrToDouble = SafeStrToDouble(sValue, 0)
    End Function

    Public Function SafeStrToDouble(ByVal sValue As String, ByVal dDefault As Double) As Double
        SafeStrToDouble = dDefault
        Try
            SafeStrToDouble = Convert.ToDouble(sValue)
        Catch eX As Exception
        End Try
    End Function

End Module
