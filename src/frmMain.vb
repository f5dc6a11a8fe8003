''' <summary>
''' The form edits an XML settings file for importing accounting data from spreadsheets, and it
''' starts the separate script files that do the importing. LoadConfig fills the text boxes from the
''' file, first copying a default file if none exists. Any text edit enables Save and Cancel through
''' SetEditMode. Save writes the boxes back as attributes and reloads the file, while Cancel reloads
''' it to discard edits, and both then return to run mode. The ConfigOK field is recomputed on every
''' load and save from whether host name, port and company ID are filled in.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' A relative name, so IO.File.Exists in LoadConfig checks for it relative to the process's
    ''' current directory.
    ''' </summary>
    Dim ConfigName As String = "ImportScript.xml"
    ''' <summary>
    ''' Template used only when ConfigName is missing; LoadConfig copies it to ConfigName and then
    ''' reads ConfigName as usual.
    ''' </summary>
    Dim ConfigDefault As String = "ImportScript.Dflt"
    Dim ConfigOK As Boolean

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.labelIntro.Text = "This Utility Allows you to import your accounting data from Excel spreadsheets.  Make sure that "
        Me.labelIntro.Text = Me.labelIntro.Text & "the Infinity POWER software is installed, the POWERServer module configured "
        Me.labelIntro.Text = Me.labelIntro.Text & "and running, the company files created, and the configuration settings below "
        Me.labelIntro.Text = Me.labelIntro.Text & "are set properly."
        ' LoadConfig assigns Text on every text box, which raises TextChanged and enables Save and
        ' Cancel, so the two lines after it must run afterwards to disable them again.
        LoadConfig()
        buttonSave.Enabled = False
        buttonCancel.Enabled = False
    End Sub

    Private Sub buttonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonSave.Click
        ' Starts true and is cleared below if a required field is empty; the file is saved either
        ' way.
        ConfigOK = True
        Dim objDocument
        Dim objSettings
        Dim objAttribute
        objDocument = CreateObject("Msxml2.DOMDocument")
        ' Keeps the parser from fetching DTDs or external entities referenced by the file.
        objDocument.resolveExternals = False
        objDocument.load(ConfigName)

        ' Attributes go on the first POWERServer element anywhere in the document;
        ' setAttributeNode replaces an existing attribute of the same name, so repeated saves do
        ' not duplicate attributes.
        objSettings = objDocument.selectSingleNode("//POWERServer")
        objAttribute = objDocument.createAttribute("HostName")
        objAttribute.Value = textboxHostname.Text
        objSettings.setAttributeNode(objAttribute)
        objAttribute = objDocument.createAttribute("PortNumber")
        objAttribute.Value = textboxPortNumber.Text
        objSettings.setAttributeNode(objAttribute)
        objAttribute = objDocument.createAttribute("CompanyID")
        objAttribute.Value = textboxCompanyID.Text
        objSettings.setAttributeNode(objAttribute)
        objAttribute = objDocument.createAttribute("AccountingDate")
        ' An empty accounting date is stored as the literal "clock", which is the same default
        ' LoadConfig shows. Writing it back into the box raises TextChanged, but the SetRunMode
        ' call at the end disables the buttons again.
        If Len(textboxAccountingDate.Text) = 0 Then
            textboxAccountingDate.Text = "clock"
        End If
        objAttribute.Value = textboxAccountingDate.Text
        objSettings.setAttributeNode(objAttribute)
        ' Only host name, port and company ID are required; the notification fields and import
        ' path may be saved empty without affecting ConfigOK.
        If Len(textboxHostname.Text) = 0 Or Len(textboxPortNumber.Text) = 0 Or Len(textboxCompanyID.Text) = 0 Then
            ConfigOK = False
        End If

        objSettings = objDocument.selectSingleNode("//Notification")
        objAttribute = objDocument.createAttribute("SMTPServer")
        objAttribute.Value = textboxSMTPServer.Text
        objSettings.setAttributeNode(objAttribute)
        objAttribute = objDocument.createAttribute("EmailTo")
        objAttribute.Value = textboxEmailTo.Text
        objSettings.setAttributeNode(objAttribute)
        objAttribute = objDocument.createAttribute("EmailFrom")
        objAttribute.Value = textboxEmailFrom.Text
        objSettings.setAttributeNode(objAttribute)

        objSettings = objDocument.selectSingleNode("//Settings")
        objAttribute = objDocument.createAttribute("ImportFilename")
        objAttribute.Value = textboxImportPath.Text
        objSettings.setAttributeNode(objAttribute)
        ' Overwrites ConfigName in place. LoadConfig then refreshes the boxes from what was
        ' actually saved. SetRunMode has to follow the reload, because the reload's text
        ' assignments re-enable the buttons.
        objDocument.save(ConfigName)
        objDocument = Nothing
        LoadConfig()
        SetRunMode()
    End Sub

    ''' <summary>
    ''' Each of the eight settings boxes has a handler like this one. Any change, including a path
    ''' picked through buttonBrowse, puts the form into edit mode.
    ''' </summary>
    Private Sub textboxHostname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textboxHostname.TextChanged
        SetEditMode()
    End Sub

    Private Sub textboxPortNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textboxPortNumber.TextChanged
        SetEditMode()
    End Sub

    Private Sub textboxCompanyID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textboxCompanyID.TextChanged
        SetEditMode()
    End Sub

    Private Sub textboxAccountingDate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textboxAccountingDate.TextChanged
        SetEditMode()
    End Sub


    Private Sub textboxSMTPServer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textboxSMTPServer.TextChanged
        SetEditMode()
    End Sub

    Private Sub textboxEmailFrom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textboxEmailFrom.TextChanged
        SetEditMode()
    End Sub

    Private Sub textboxEmailTo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textboxEmailTo.TextChanged
        SetEditMode()
    End Sub

    Private Sub textboxImportPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textboxImportPath.TextChanged
        SetEditMode()
    End Sub

    Private Sub buttonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonCancel.Click
        ' Cancel discards edits by rereading the file from disk. SetRunMode comes after the reload
        ' for the same reason as in buttonSave_Click.
        LoadConfig()
        SetRunMode()
    End Sub

    ''' <summary>
    ''' Edit mode means there are unsaved changes in the boxes, so both Save and Cancel are enabled.
    ''' </summary>
    Private Sub SetEditMode()
        buttonSave.Enabled = True
        buttonCancel.Enabled = True
    End Sub

    Private Sub SetRunMode()
        buttonSave.Enabled = False
        buttonCancel.Enabled = False
    End Sub

    Private Sub LoadConfig()
        Dim objDocument
        Dim objSettings
        ' On first run, the default template is loaded and saved under ConfigName, so the rest of
        ' this method and buttonSave_Click always work on ConfigName.
        If Not IO.File.Exists(ConfigName) Then
            objDocument = CreateObject("Msxml2.DOMDocument")
            objDocument.resolveExternals = False
            objDocument.load(ConfigDefault)
            objDocument.save(ConfigName)
            objDocument = Nothing
        End If
        ' Reset before the required-field check below, so a previous failed check does not stick
        ' after the file is corrected.
        ConfigOK = True
        objDocument = CreateObject("Msxml2.DOMDocument")
        objDocument.resolveExternals = False
        objDocument.load(ConfigName)
        objSettings = objDocument.selectSingleNode("//POWERServer")

        ' Attribute values are copied straight into the boxes. After this, the boxes are the only
        ' in-memory copy of the settings.
        textboxHostname.Text = objSettings.getAttribute("HostName")
        textboxPortNumber.Text = objSettings.getAttribute("PortNumber")
        textboxCompanyID.Text = objSettings.getAttribute("CompanyID")
        ' Only the AccountingDate read is guarded. If reading it fails, the box keeps its previous
        ' text, and that text becomes "clock" below if it is empty.
        Try
            textboxAccountingDate.Text = objSettings.getAttribute("AccountingDate")
        Catch
        End Try
        If Len(textboxHostname.Text) = 0 Or Len(textboxPortNumber.Text) = 0 Or Len(textboxCompanyID.Text) = 0 Then
            ConfigOK = False
        End If
        ' An empty date is displayed as "clock", matching the value buttonSave_Click writes for an
        ' empty box.
        If Len(textboxAccountingDate.Text) = 0 Then
            textboxAccountingDate.Text = "clock"
        End If
        objSettings = objDocument.selectSingleNode("//Notification")
        textboxSMTPServer.Text = objSettings.getAttribute("SMTPServer")
        textboxEmailTo.Text = objSettings.getAttribute("EmailTo")
        textboxEmailFrom.Text = objSettings.getAttribute("EmailFrom")

        objSettings = objDocument.selectSingleNode("//Settings")
        ' The value stored as ImportFilename is the folder chosen in buttonBrowse_Click, not a
        ' single file.
        textboxImportPath.Text = objSettings.getAttribute("ImportFilename")

        objDocument = Nothing

    End Sub

    Private Sub buttonBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonBrowse.Click

        ' The dialog opens at the current import path. The box changes only when the user confirms
        ' with OK, and that change then enables Save through TextChanged.
        FolderBrowserDialog1.SelectedPath = textboxImportPath.Text
        FolderBrowserDialog1.Description = "Specify the Directory Containing your Excel Import Files"
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            textboxImportPath.Text = FolderBrowserDialog1.SelectedPath
        End If

    End Sub

    Private Sub buttonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonClose.Click
        ' Closes the application immediately; unsaved edits in the boxes are not written and no
        ' prompt is shown.
        Application.Exit()
    End Sub

    Private Sub buttonViewTemplates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonViewTemplates.Click
        OpenFileDialog1.DefaultExt = "*.xls;*.xlsx"
        ' BaseDirectory ends with a path separator, so appending "templates" gives a subfolder of
        ' the application folder.
        OpenFileDialog1.InitialDirectory = AppDomain.CurrentDomain.BaseDirectory() & "templates"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The chosen file is opened by the shell with whatever program is associated with its
            ' type.
            Process.Start(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub buttonGLAccounts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonGLAccounts.Click
        ' Each import button follows this pattern: wscript.exe runs a script from the application
        ' folder, and the path is wrapped in quotes so spaces in the install folder do not split
        ' it into several arguments. Dispose releases only the Process object. The script keeps
        ' running on its own, and the form does not wait for it to finish.
        Dim myProcess As New Process
        myProcess.StartInfo.UseShellExecute = True
        myProcess.StartInfo.Arguments = ControlChars.Quote & AppDomain.CurrentDomain.BaseDirectory & "AddGLAccounts.vbs" & ControlChars.Quote
        myProcess.StartInfo.FileName = "wscript.exe"
        myProcess.Start()
        myProcess.Dispose()

    End Sub

    ''' <summary>
    ''' Same launch pattern as the GL accounts button; only the script name differs. Adding an
    ''' import type means adding a button and a copy of this handler with its script name.
    ''' </summary>
    Private Sub buttonGLTransactions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonGLTransactions.Click
        Dim myProcess As New Process
        myProcess.StartInfo.UseShellExecute = True
        myProcess.StartInfo.Arguments = ControlChars.Quote & AppDomain.CurrentDomain.BaseDirectory & "GLTransactions.vbs" & ControlChars.Quote
        myProcess.StartInfo.FileName = "wscript.exe"
        myProcess.Start()
        myProcess.Dispose()
    End Sub

    Private Sub buttonAPVendors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonAPVendors.Click
        Dim myProcess As New Process
        myProcess.StartInfo.UseShellExecute = True
        myProcess.StartInfo.Arguments = ControlChars.Quote & AppDomain.CurrentDomain.BaseDirectory & "AddVendors.vbs" & ControlChars.Quote
        myProcess.StartInfo.FileName = "wscript.exe"
        myProcess.Start()
        myProcess.Dispose()

    End Sub

    Private Sub buttonAPOpenItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonAPOpenItems.Click
        Dim myProcess As New Process
        myProcess.StartInfo.UseShellExecute = True
        myProcess.StartInfo.Arguments = ControlChars.Quote & AppDomain.CurrentDomain.BaseDirectory & "APAddOpenItems.vbs" & ControlChars.Quote
        myProcess.StartInfo.FileName = "wscript.exe"
        myProcess.Start()
        myProcess.Dispose()

    End Sub

    Private Sub buttonARCustomers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonARCustomers.Click
        Dim myProcess As New Process
        myProcess.StartInfo.UseShellExecute = True
        myProcess.StartInfo.Arguments = ControlChars.Quote & AppDomain.CurrentDomain.BaseDirectory & "AddCustomers.vbs" & ControlChars.Quote
        myProcess.StartInfo.FileName = "wscript.exe"
        myProcess.Start()
        myProcess.Dispose()

    End Sub

    Private Sub buttonAROpenItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonAROpenItems.Click
        Dim myProcess As New Process
        myProcess.StartInfo.UseShellExecute = True
        myProcess.StartInfo.Arguments = ControlChars.Quote & AppDomain.CurrentDomain.BaseDirectory & "ARAddOpenItems.vbs" & ControlChars.Quote
        myProcess.StartInfo.FileName = "wscript.exe"
        myProcess.Start()
        myProcess.Dispose()

    End Sub

    Private Sub buttonIMItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonIMItems.Click
        Dim myProcess As New Process
        myProcess.StartInfo.UseShellExecute = True
        myProcess.StartInfo.Arguments = ControlChars.Quote & AppDomain.CurrentDomain.BaseDirectory & "AddInventory.vbs" & ControlChars.Quote
        myProcess.StartInfo.FileName = "wscript.exe"
        myProcess.Start()
        myProcess.Dispose()

    End Sub

    Private Sub buttonIMCostLayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonIMCostLayers.Click
        Dim myProcess As New Process
        myProcess.StartInfo.UseShellExecute = True
        myProcess.StartInfo.Arguments = ControlChars.Quote & AppDomain.CurrentDomain.BaseDirectory & "IMCostLayers.vbs" & ControlChars.Quote
        myProcess.StartInfo.FileName = "wscript.exe"
        myProcess.Start()
        myProcess.Dispose()

    End Sub

    Private Sub buttonIMBillOfMaterials_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonIMBillOfMaterials.Click
        Dim myProcess As New Process
        myProcess.StartInfo.UseShellExecute = True
        myProcess.StartInfo.Arguments = ControlChars.Quote & AppDomain.CurrentDomain.BaseDirectory & "IMBillOfMaterials.vbs" & ControlChars.Quote
        myProcess.StartInfo.FileName = "wscript.exe"
        myProcess.Start()
        myProcess.Dispose()

    End Sub
    Private Sub buttonIMMultiUOM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonIMMultiUOM.Click
        Dim myProcess As New Process
        myProcess.StartInfo.UseShellExecute = True
        myProcess.StartInfo.Arguments = ControlChars.Quote & AppDomain.CurrentDomain.BaseDirectory & "IMMultiUOM.vbs" & ControlChars.Quote
        myProcess.StartInfo.FileName = "wscript.exe"
        myProcess.Start()
        myProcess.Dispose()

    End Sub

    Private Sub buttonPREmployees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonPREmployees.Click
        Dim myProcess As New Process
        myProcess.StartInfo.UseShellExecute = True
        myProcess.StartInfo.Arguments = ControlChars.Quote & AppDomain.CurrentDomain.BaseDirectory & "AddEmployees.vbs" & ControlChars.Quote
        myProcess.StartInfo.FileName = "wscript.exe"
        myProcess.Start()
        myProcess.Dispose()

    End Sub

    Private Sub buttonHelpFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonHelpFile.Click
        Dim myProcess As New Process
        myProcess.StartInfo.UseShellExecute = True
        ' The relative name is resolved by the shell against the current directory and opened in
        ' the program registered for PDF files.
        myProcess.StartInfo.FileName = "DPConvert.pdf"
        myProcess.Start()
    End Sub

End Class
