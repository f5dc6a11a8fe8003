''' <summary>
''' Drives the real main form in a fresh temporary current directory that holds only a copy of
''' ImportScript.Dflt, finding its controls by name.
''' </summary>
Public Class FrmMainTests
    Implements IDisposable

    ''' <summary>
    ''' A random name under the temp folder gives each test instance its own directory, so one
    ''' test's settings files never reach another.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Form As New DPConvert.frmMain

    Public Sub New()
        Directory.CreateDirectory(Folder)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ImportScript.Dflt"), Path.Combine(Folder, "ImportScript.Dflt"))
        ' Every relative file name in these tests, ImportScript.xml included, resolves against
        ' this directory, so it must be set before the form is shown.
        Directory.SetCurrentDirectory(Folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        ' The directory is left first, because Windows will not delete a folder that is a
        ' process's current directory.
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(Folder, True)
    End Sub

    Private Function Find(ByVal name As String) As Control
        ' The search goes through child containers, and a name with no match throws
        ' IndexOutOfRangeException rather than giving Nothing.
        Return Form.Controls.Find(name, True)(0)
    End Function

    Private Sub Enter(ByVal name As String, ByVal text As String)
        Find(name).Text = text
    End Sub

    Private Sub Click(ByVal name As String)
        ' PerformClick does nothing when the button is disabled, so a click on a disabled button
        ' passes silently.
        CType(Find(name), Button).PerformClick()
    End Sub

    Private Sub AssertRunMode()
        ' Both buttons disabled is the state with no pending edits, expected after showing, saving
        ' or cancelling.
        Assert.False(Find("buttonSave").Enabled)
        Assert.False(Find("buttonCancel").Enabled)
    End Sub

    Private Function Saved(ByVal element As String) As XElement
        Return XDocument.Load("ImportScript.xml").Root.Element(element)
    End Function

    <Fact>
    Public Sub StartMakesTheSettingsFileFromTheDefaultAndShowsIt()
        ' No ImportScript.xml exists yet, so showing the form is expected to make one from the
        ' default copy.
        Form.Show()
        Assert.True(File.Exists("ImportScript.xml"))
        Assert.Equal("", Find("textboxHostname").Text)
        Assert.Equal("clock", Find("textboxAccountingDate").Text)
        AssertRunMode()
    End Sub

    <Fact>
    Public Sub SaveWritesTheBoxesAndKeepsTheRestOfTheFile()
        Dim document = XDocument.Load("ImportScript.Dflt")
        ' An element the form has no box for shows whether saving keeps the parts of the file it
        ' does not edit.
        document.Root.Add(New XElement("Other", New XAttribute("Kept", "yes")))
        document.Save("ImportScript.xml")
        Form.Show()
        Enter("textboxHostname", "server1")
        Enter("textboxPortNumber", "2000")
        ' An empty date box is expected to be saved as clock, not as an empty attribute.
        Enter("textboxAccountingDate", "")
        Enter("textboxEmailTo", "to@example.com")
        Enter("textboxImportPath", "/data/imports")
        Click("buttonSave")
        AssertRunMode()
        Enter("textboxPortNumber", "2001")
        Click("buttonSave")

        Dim server = Saved("POWERServer")
        Assert.Equal("server1", server.Attribute("HostName").Value)
        Assert.Equal("2001", server.Attribute("PortNumber").Value)
        Assert.Equal("clock", server.Attribute("AccountingDate").Value)
        ' Four attributes means the second save replaced PortNumber (2000 to 2001) instead of
        ' adding another.
        Assert.Equal(4, server.Attributes().Count())
        Assert.Equal("to@example.com", Saved("Notification").Attribute("EmailTo").Value)
        Assert.Equal("/data/imports", Saved("Settings").Attribute("ImportFilename").Value)
        Assert.Equal("yes", Saved("Other").Attribute("Kept").Value)
        AssertRunMode()
    End Sub

    <Fact>
    Public Sub CancelShowsTheSavedValuesAgain()
        Form.Show()
        Enter("textboxCompanyID", "ABC")
        Enter("textboxSMTPServer", "mail")
        ' Typing into a box is what enables Cancel.
        Assert.True(Find("buttonCancel").Enabled)
        Click("buttonCancel")
        Assert.Equal("", Find("textboxCompanyID").Text)
        Assert.Equal("", Find("textboxSMTPServer").Text)
        AssertRunMode()
    End Sub

    <Fact>
    Public Sub FileWithoutAccountingDateStillLoads()
        Dim document = XDocument.Load("ImportScript.Dflt")
        ' Without AccountingDate the box should fall back to clock, and the host name shows the
        ' rest of the file still loaded.
        document.Root.Element("POWERServer").Attribute("AccountingDate").Remove()
        document.Root.Element("POWERServer").Attribute("HostName").Value = "server1"
        document.Save("ImportScript.xml")
        Form.Show()
        Assert.Equal("clock", Find("textboxAccountingDate").Text)
        Assert.Equal("server1", Find("textboxHostname").Text)
    End Sub

    <Fact>
    Public Sub CloseClosesTheForm()
        Form.Show()
        Click("buttonClose")
        ' Close is expected to dispose the form, not just hide it.
        Assert.True(Form.IsDisposed)
    End Sub

    <Fact>
    Public Sub ImportButtonsRunTheirScriptsFromTheApplicationFolder()
        Dim scripts = New Dictionary(Of String, String) From {
            {"buttonGLAccounts", "AddGLAccounts.vbs"}, {"buttonGLTransactions", "GLTransactions.vbs"},
            {"buttonAPVendors", "AddVendors.vbs"}, {"buttonAPOpenItems", "APAddOpenItems.vbs"},
            {"buttonARCustomers", "AddCustomers.vbs"}, {"buttonAROpenItems", "ARAddOpenItems.vbs"},
            {"buttonIMItems", "AddInventory.vbs"}, {"buttonIMCostLayers", "IMCostLayers.vbs"},
            {"buttonIMBillOfMaterials", "IMBillOfMaterials.vbs"}, {"buttonIMMultiUOM", "IMMultiUOM.vbs"},
            {"buttonPREmployees", "AddEmployees.vbs"}}
        Form.Show()
        For Each button In scripts.Keys
            Click(button)
        Next
        Dim lines As String() = {}
        ' The log may be written after the clicks return, so it is polled up to 100 times at 100
        ' ms, about ten seconds, until it has one line per script.
        For tries = 1 To 100
            If File.Exists("wscript.log") Then lines = File.ReadAllLines("wscript.log")
            If lines.Length >= scripts.Count Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Dim expected = scripts.Values.Select(Function(script) "wscript: " & AppDomain.CurrentDomain.BaseDirectory & script)
        ' Both sides are sorted, so the scripts may log in any order, and each line must name its
        ' script by full path under the base directory.
        Assert.Equal(expected.OrderBy(Function(line) line), lines.OrderBy(Function(line) line))
    End Sub
End Class
