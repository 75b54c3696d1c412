Imports System.Drawing
Imports Start_Computer_Repair_Simulator

''' <summary>Mods → I accept → Add Hardware hub and its 40 item editors.</summary>
Public Class ModsTests
    Inherits GameFolderTest

    ''' <summary>Hub button, editor form, index name, model file prefix, part number prefix, group (hub order).</summary>
    Public Shared ReadOnly Editors As Object()() = {
        New Object() {"btnComputerCase", "formModPCcase", "computercase", "computercase", "PC-CASE", "1"},
        New Object() {"btnComputerPowerSupply", "formModDTPS", "dtps", "dtps", "PS", "2"},
        New Object() {"btnComputerMotherboard", "formModsMotherboard", "mb", "mb", "MB", "3"},
        New Object() {"btnComputerCPU", "formModCPU", "cpu", "cpu", "CPU", "4"},
        New Object() {"btnComputerRam", "formModRAM", "ram", "ram", "RAM", "5"},
        New Object() {"btnComputerVideoCard", "formModVC", "gpu", "gpu", "GPU", "6"},
        New Object() {"btnComputerHarddrive", "formModHD", "hd", "hd", "hd", "7"},
        New Object() {"btnComputerCDDVD", "formModCD", "cd", "cd", "CD", "8"},
        New Object() {"btnComputerCPUAirCooling", "formModAircooled", "aircool", "aircool", "FAN", "9"},
        New Object() {"btnComputerWaterCooling", "formModWatercool", "watercool", "watercool", "WC", "10"},
        New Object() {"Button13", "formModCaseSidePanel", "sidepanel", "sidepanel", "PC-PANEL", "11"},
        New Object() {"btnComputerScrewsBolts", "formModThreads", "threads", "threads", "HW", "12"},
        New Object() {"btnComputerPCIcards", "formModPCIcards", "pci", "pci", "PCI", "13"},
        New Object() {"btnKeyboard", "formModPeripherals", "periph", "periph", "KMP", "14"},
        New Object() {"btnComputerComplete", "formModComputerFull", "desktop", "desktop", "DSKTP", "15"},
        New Object() {"btnLaptopFull", "formModLaptop", "laptop", "laptop", "LPTOP", "16"},
        New Object() {"btnITServer", "formModServer", "server", "server", "SRV", "17"},
        New Object() {"Button2", "formModTool", "tool", "tool", "TOOL", "18"},
        New Object() {"btnITracks", "formModRack", "rack", "rack", "rack", "19"},
        New Object() {"btnITpdu", "formModPDU", "pdu", "PDU", "PDU", "20"},
        New Object() {"btnUPSunit", "formModUPS", "ups", "ups", "UPS", "21"},
        New Object() {"btnNetworkSwitch", "formModNetwork", "network", "network", "NET", "22"},
        New Object() {"btnKVM", "formModKVM", "kvm", "kvm", "KVM", "23"},
        New Object() {"btnDisplays", "formModDisplay", "display", "display", "DSPLY", "24"},
        New Object() {"btnCATxCable", "formModCatxcable", "catxcable", "catxcable", "CATX", "25"},
        New Object() {"btnFiberOptic", "formModFibercable", "fibercable", "fibercable", "FIBR", "26"},
        New Object() {"btnKVMTray", "formModKVMTray", "kvmtray", "kvmtray", "KVMT", "27"},
        New Object() {"btnMediaConverter", "formModMediaconverters", "mediaconverter", "mediaconverter", "MC", "28"},
        New Object() {"Button1", "formModAV", "av", "av", "AV", "29"},
        New Object() {"Button4", "formModMobile", "mobile", "mobile", "FURN", "30"},
        New Object() {"Button3", "formModSoftware", "software", "software", "SOFT", "31"},
        New Object() {"btnCellPhone", "formModChassis", "chassis", "chassis", "CHAS", "32"},
        New Object() {"Button9", "formModPowerSupply", "psu", "psu", "PSU", "33"},
        New Object() {"Button12", "formModPCB", "pcb", "pcb", "PCB", "34"},
        New Object() {"Button11", "formModComponents", "component", "component", "COMP", "35"},
        New Object() {"Button10", "formMODCerts", "compliance", "compliance", "CERT", "36"},
        New Object() {"Button8", "formModSilkscreen", "silkscreen", "silkscreen", "MISS", "37"},
        New Object() {"Button7", "formModCables", "cable", "cable", "CABL", "38"},
        New Object() {"Button6", "formModRackmounting", "mounting", "mounting", "RKMT", "39"},
        New Object() {"Button5", "formModAccessory", "accessory", "accessory", "ACC", "40"}}

    ''' <summary>
    ''' The model chosen in each editor: a small text file whose content "test model" must reappear
    ''' in the copied .mdl after Save.
    ''' </summary>
    Private ReadOnly modelFile As String
    ''' <summary>
    ''' The icon chosen in each editor: an 8 x 8 PNG, which is enough to be a valid image.
    ''' </summary>
    Private ReadOnly iconFile As String

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test writes its own model, icon and two
    ''' engine libraries with different contents.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(GamePath("in"))
        modelFile = GamePath("in\model.mdl")
        File.WriteAllText(modelFile, "test model")
        iconFile = GamePath("in\icon.png")
        Using bmp As New Bitmap(8, 8)
            bmp.Save(iconFile, Imaging.ImageFormat.Png)
        End Using
        ' Tells the add_hardware copy of the engine library from the one it replaces.
        File.WriteAllText(GamePath("sub\add_hardware\acknex.dll"), "add_hardware")
        ' After a working Save the root acknex.dll must read "add_hardware", which shows that the
        ' editor put the add_hardware copy in the game folder.
        File.WriteAllText(GamePath("acknex.dll"), "game")
    End Sub

    ''' <summary>
    ''' Finds the editor by name in Application.OpenForms after a 300 ms pump, and fails with the
    ''' form's name when it did not open or is hidden.
    ''' </summary>
    Private Function OpenEditor(hub As formModsAHW, button As String, form As String) As Form
        Ctl(Of Button)(hub, button).PerformClick()
        Pump(300)
        Dim editor = Application.OpenForms(form)
        Assert.True(editor IsNot Nothing AndAlso editor.Visible, form & " is not open")
        Return editor
    End Function

    ''' <summary>
    ''' Editors without the given button are skipped, so the same steps serve every row of Editors;
    ''' otherwise the file dialog that the click opens is answered with the given file.
    ''' </summary>
    Private Sub Choose(editor As Form, button As String, file As String)
        If editor.Controls.Find(button, True).Length = 0 Then Return
        WithDialogs(Sub() Ctl(Of Button)(editor, button).PerformClick(), Sub(t, d) ChooseFile(d, file))
    End Sub

    ''' <summary>
    ''' A missing log counts as empty, so the count taken before the first Save is 0.
    ''' </summary>
    Private Function LogLines() As String()
        Return If(File.Exists(GamePath("engine_standin.log")), File.ReadAllLines(GamePath("engine_standin.log")), New String() {})
    End Function

    ''' <summary>Clicks Save and waits for the import tool's stand-in to log its start (or for a message box).</summary>
    Private Function Save(editor As Form) As List(Of String)
        ' Only lines added after this count end the wait, so lines from earlier saves in the same
        ' test do not count.
        Dim before As Integer = LogLines().Length
        Dim boxSeen As Boolean = False
        Return WithDialogs(
            Sub()
                Ctl(Of Button)(editor, "btnSaveMDL").PerformClick()
                ' The loop pumps every 50 ms until the import tool logs a line, a message box
                ' appears or 10 seconds pass; a Save that does neither returns with no message
                ' after 10 s and leaves the asserts to fail.
                Dim until As Date = Date.Now.AddSeconds(10)
                Do While Not boxSeen AndAlso LogLines().Length = before AndAlso Date.Now < until
                    Pump(50)
                Loop
            End Sub,
            Sub(text, box)
                ' The flag ends the wait at once, and OK closes the box so the click can return.
                boxSeen = True
                box.DialogResult = DialogResult.OK
            End Sub)
    End Function

    ''' <summary>
    ''' MemberData reads this property; the six values of each row fill the theory's parameters in
    ''' the order that the Editors summary gives.
    ''' </summary>
    Public Shared ReadOnly Property EditorRows As IEnumerable(Of Object())
        Get
            Return Editors
        End Get
    End Property

    ''' <summary>
    ''' For the CD row, Save must copy the model to meshes\interactive\cd1.mdl, set index_cd.txt to
    ''' 1, write CD-001 and group 8, log "mini_addhardware.exe |
    ''' meshes\interactive\ENGINEactiveGroup.txt=8", and move the form on to ID 2 and CD-002.
    ''' </summary>
    <Theory, MemberData(NameOf(EditorRows))>
    Public Sub SaveWritesTheItemAndStartsTheImportTool(button As String, form As String, index As String, prefix As String, part As String, group As String)
        Dim editor = OpenEditor(OpenModsHub(), button, form)
        ' Each test starts at ID 1, so the first saved item gets number 1 and part number suffix
        ' 001.
        Assert.Equal("ID = 1", Ctl(Of Label)(editor, "lblID").Text)
        Ctl(Of TextBox)(editor, "txtManufacturer").Text = "Maker"
        Choose(editor, "btnLoadMDL", modelFile)
        Choose(editor, "btnOpenIcon", iconFile)
        ' An empty result means that Save showed no message box.
        Assert.Empty(Save(editor))

        ' formMODCerts is the only row whose model copy is not compared.
        If form <> "formMODCerts" Then Assert.Equal("test model", File.ReadAllText(GamePath("meshes\interactive\" & prefix & "1.mdl")))
        ' The icon is written as PNG, as its name says. Under Mono Image.Save ignores MONO_IOMAP,
        ' so the file is named by the whole backslash path.
        If editor.Controls.Find("picIcon", True).Length > 0 Then
            Dim icon As String = If(Path.DirectorySeparatorChar = "\"c, GamePath("meshes\interactive\" & prefix & "1.png"), Path.Combine(GameDir, ".\meshes\interactive\" & prefix & "1.png"))
            Using img As New Bitmap(icon)
                ' The Guid check fails for an icon that has a .png name but was saved in another
                ' format.
                Assert.Equal(Imaging.ImageFormat.Png.Guid, img.RawFormat.Guid)
            End Using
        End If
        Assert.Equal("1", Line1("meshes\interactive\index_" & index & ".txt"))
        Assert.Equal("Maker", Line1("meshes\interactive\dataStorage1.txt"))
        Assert.Equal(part & "-001", Line1("meshes\interactive\dataStorage2.txt"))
        ' The active group is the row's hub position, 1 to 40, written as text.
        Assert.Equal(group, Line1("meshes\interactive\ENGINEactiveGroup.txt"))
        Assert.Equal("add_hardware", File.ReadAllText(GamePath("acknex.dll")))
        ' The log line names only ENGINEactiveGroup.txt, so the engine program's other three
        ' inputs must not exist; Single requires exactly one program start.
        Assert.Equal("mini_addhardware.exe | meshes\interactive\ENGINEactiveGroup.txt=" & group, LogLines().Single())
        Assert.Equal("ID = 2", Ctl(Of Label)(editor, "lblID").Text)
        Assert.Equal(part & "-002", Ctl(Of TextBox)(editor, "txtPartNumber").Text)
    End Sub

    <Theory>
    <InlineData("btnNetworkSwitch", "formModNetwork", "English")>
    <InlineData("btnComputerCPUAirCooling", "formModAircooled", "German")>
    <InlineData("Button5", "formModAccessory", "German")>
    Public Sub SaveWithoutModelIsRefused(button As String, form As String, language As String)
        ' The language is written before the editor opens, yet all three rows expect the same
        ' English refusal text.
        WriteLine1("settings\OptionsLanguage.txt", language)
        Dim editor = OpenEditor(OpenModsHub(), button, form)
        ' The model dialog is opened and cancelled first.
        WithDialogs(Sub() Ctl(Of Button)(editor, "btnLoadMDL").PerformClick(), Sub(t, d) CType(d.CancelButton, Button).PerformClick())
        Choose(editor, "btnOpenIcon", iconFile)
        ' After the refusal Save stays visible, the index stays at 0, no active group file is
        ' written and nothing is started.
        Assert.Equal({"Must load a model file (.mdl)"}, Save(editor))
        Assert.True(Ctl(Of Button)(editor, "btnSaveMDL").Visible)
        ' The index name comes from Editors by form name: formModNetwork gives "network", so
        ' index_network.txt is read.
        Assert.Equal("0", Line1("meshes\interactive\index_" & Editors.First(Function(r) r(1) = form)(2) & ".txt"))
        Assert.False(File.Exists(GamePath("meshes\interactive\ENGINEactiveGroup.txt")))
        Assert.Empty(LogLines())
    End Sub

    ' A chosen icon that is not an image is refused with a message; Save stays hidden.
    <Fact>
    Public Sub IconThatIsNotAnImageIsRefused()
        Dim editor = OpenEditor(OpenModsHub(), "btnCATxCable", "formModCatxcable")
        Dim notImage As String = GamePath("in\notes.png")
        File.WriteAllText(notImage, "not an image")
        ' One handler answers both dialogs: the message box, told apart by its "Can't open" text,
        ' gets OK, and the file dialog gets notes.png.
        Dim seen = WithDialogs(Sub() Ctl(Of Button)(editor, "btnOpenIcon").PerformClick(),
                               Sub(t, d)
                                   If t.StartsWith("Can't open") Then d.DialogResult = DialogResult.OK Else ChooseFile(d, notImage)
                               End Sub)
        Assert.Contains(seen, Function(m) m.StartsWith("Can't open the image file: "))
        Assert.False(Ctl(Of Button)(editor, "btnSaveMDL").Visible)
    End Sub

    ' A model file of the next ID already in place (File.Copy does not overwrite): the save stops.
    <Fact>
    Public Sub SaveOverExistingModelFileIsRefused()
        File.WriteAllText(GamePath("meshes\interactive\cd1.mdl"), "older model")
        Dim editor = OpenEditor(OpenModsHub(), "btnComputerCDDVD", "formModCD")
        Choose(editor, "btnLoadMDL", modelFile)
        Choose(editor, "btnOpenIcon", iconFile)
        ' Exactly one message is expected; the index stays at 0, nothing is started, and Save
        ' stays visible for another try.
        Assert.StartsWith("Can't copy model file: ", Save(editor).Single())
        Assert.Equal("0", Line1("meshes\interactive\index_cd.txt"))
        Assert.Empty(LogLines())
        Assert.True(Ctl(Of Button)(editor, "btnSaveMDL").Visible)
    End Sub

    <Fact>
    Public Sub BackReturnsToMainWindow()
        ' Opening the hub hides the main window; Back must dispose the hub and show the main
        ' window again.
        Dim hub = OpenModsHub()
        Assert.False(Forms.formLogin.Visible)
        hub.btnBack.PerformClick()
        Pump(100)
        Assert.True(hub.IsDisposed)
        Assert.True(Forms.formLogin.Visible)
    End Sub

    ''' <summary>dataStorage3..5 hold website, price and level; the form's own fields txtData1..n follow from dataStorage6.</summary>
    <Theory>
    <InlineData("btnComputerRam", "formModRAM", 6)>
    <InlineData("btnNetworkSwitch", "formModNetwork", 5)>
    <InlineData("btnCellPhone", "formModChassis", 10)>
    <InlineData("Button11", "formModComponents", 3)>
    Public Sub FieldsAreSavedInOrder(button As String, form As String, fields As Integer)
        Dim editor = OpenEditor(OpenModsHub(), button, form)
        ' txtData12 is the website box in all four editors; the trackbar values 7 and 3 are saved
        ' as the text "7" and "3".
        Ctl(Of TextBox)(editor, "txtData12").Text = "https://example.test"
        Ctl(Of TrackBar)(editor, "txtPrice").Value = 7
        Ctl(Of TrackBar)(editor, "txtLevel").Value = 3
        For i = 1 To fields
            Dim c = Ctl(Of Control)(editor, "txtData" & i)
            ' Combo boxes get their last item, so their Text comes from the list; other fields get
            ' "value 1", "value 2" and so on.
            If TypeOf c Is ComboBox Then
                Dim box = DirectCast(c, ComboBox)
                box.SelectedIndex = box.Items.Count - 1
            Else
                c.Text = "value " & i
            End If
        Next
        Choose(editor, "btnLoadMDL", modelFile)
        Choose(editor, "btnOpenIcon", iconFile)
        ' Save's messages are not checked here; only the files are.
        Save(editor)
        Assert.Equal("https://example.test", Line1("meshes\interactive\dataStorage3.txt"))
        Assert.Equal("7", Line1("meshes\interactive\dataStorage4.txt"))
        Assert.Equal("3", Line1("meshes\interactive\dataStorage5.txt"))
        For i = 1 To fields
            ' Field i goes to dataStorage(5 + i): for RAM's six fields, txtData1 lands in
            ' dataStorage6.txt and txtData6 in dataStorage11.txt, each compared with its control's
            ' Text.
            Assert.Equal(Ctl(Of Control)(editor, "txtData" & i).Text, Line1("meshes\interactive\dataStorage" & (5 + i) & ".txt"))
        Next
    End Sub
End Class
