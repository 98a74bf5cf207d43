''' <summary>
''' Tests that drive Form1 through its tabs and check what the boxes show and what ends up in the
''' registry under AdapterKey and UmdKey. Most tests seed values with Registry.SetValue, build a
''' form with NewForm1, edit boxes or combo selections, press a tab's button through ClickOn, and
''' then check stored values with AssertStored. xUnit builds a new instance for each Fact, so the
''' constructor's ClearAdapterKey runs before every test. That gives each test the same starting
''' state, which the tests that expect defaults to be created on load depend on.
''' </summary>
Public Class Form1Tests
    Public Sub New()
        ClearAdapterKey()
    End Sub

    <Fact>
    Public Sub StartShowsElevenTabsAndSystemInfo()
        Using f = NewForm1()
            Assert.Equal(11, f.TabControl1.TabPages.Count)
            For Each Box In {f.TextBox101, f.TextBox102, f.TextBox103, f.TextBox104}
                ' The pattern needs whole digits followed by " MB", so an empty box or a
                ' fractional size fails.
                Assert.Matches("^\d+ MB$", Box.Text)
            Next
            Assert.Equal(Environment.MachineName, f.TextBox105.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DriverInfoShowsTheDriversValuesOrNothing()
        Registry.SetValue(AdapterKey, "DriverDesc", "Test Adapter", RegistryValueKind.String)
        Registry.SetValue(AdapterKey, "HardwareInformation.ChipType", Text.Encoding.Unicode.GetBytes("Chip X" & vbNullChar), RegistryValueKind.Binary)
        ' 2147483648 bytes is 2^31, and 2^31 / (1024 × 1024) = 2048, which is where the "2048 MB"
        ' expected below comes from.
        Registry.SetValue(AdapterKey, "HardwareInformation.MemorySize", BitConverter.GetBytes(2147483648UI), RegistryValueKind.Binary)
        Using f = NewForm1()
            Assert.Equal("Test Adapter", f.TextBox202.Text)
            ' The stored chip type ends in a null character and the expected text does not, so the
            ' displayed value must drop the terminator.
            Assert.Equal("Chip X", f.TextBox208.Text)
            Assert.Equal("2048 MB", f.TextBox2010.Text)
        End Using
        ' Clearing between the two forms means the second load finds no driver values, and every
        ' box listed below must then be empty rather than keep the first form's text.
        ClearAdapterKey()
        Using f = NewForm1()
            For Each Box In {f.TextBox201, f.TextBox202, f.TextBox203, f.TextBox204, f.TextBox205, f.TextBox206, f.TextBox207, f.TextBox208, f.TextBox209, f.TextBox2010, f.TextBox2011}
                Assert.Equal("", Box.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CatalystAIShowsAndWritesBinaryText()
        Registry.SetValue(UmdKey, "CatalystAI", New Byte() {&H32, 0}, RegistryValueKind.Binary)
        Using f = NewForm1()
            Assert.Equal("2", f.TextBox801.Text)
            f.TextBox801.Text = "1"
            f.TextBox802.Text = ""
            f.TextBox806.Text = "24"
            f.ComboBox801.SelectedItem = "0 16 24 32"
            f.TextBox803.Text = "5"
            ' TFQ is deleted after the tab has loaded, so reading it back after the click leaves
            ' TextBox803 empty, as the next assertion checks.
            DeleteUmdValue("TFQ")
            ClickOn(f, f.TabPage8, f.Button801)
            Assert.Equal("", f.TextBox803.Text)
        End Using
        AssertStored(New Byte() {&H31, 0}, UmdKey, "CatalystAI")
        ' ForceZBufferDepth holds the ASCII digits of "24" followed by three zero bytes.
        ' ForceZBufferDepth_SET holds the chosen combo text with one null terminator.
        AssertStored(New Byte() {&H32, &H34, 0, 0, 0}, UmdKey, "ForceZBufferDepth")
        AssertStored(Text.Encoding.ASCII.GetBytes("0 16 24 32" & vbNullChar), UmdKey, "ForceZBufferDepth_SET")
    End Sub

    <Fact>
    Public Sub Direct3DShowsAndWritesDwordsAndStrings()
        Registry.SetValue(AdapterKey, "MTMaxWorkerThreads", 8, RegistryValueKind.DWord)
        Registry.SetValue(AdapterKey, "ColorFill", "1", RegistryValueKind.String)
        Using f = NewForm1()
            Assert.Equal("8", f.TextBox303.Text)
            Assert.Equal("1", f.TextBox309.Text)
            f.TextBox301.Text = "1"
            f.TextBox302.Text = ""
            f.TextBox3011.Text = "1"
            ClickOn(f, f.TabPage3, f.Button301)
        End Using
        ' MTEnable is checked as a DWORD and FastZClearEnabled as a string, so this tab writes
        ' both kinds.
        AssertStored(1, AdapterKey, "MTEnable")
        AssertStored("1", AdapterKey, "FastZClearEnabled")
    End Sub

    <Fact>
    Public Sub OpenGLShowsAndWritesDwords()
        Registry.SetValue(AdapterKey, "OGL_ThreadControl", 0, RegistryValueKind.DWord)
        Using f = NewForm1()
            Assert.Equal("0", f.TextBox401.Text)
            ' "x" matches neither "0" nor "1", so OGL_ThreadControl keeps the 0 seeded above,
            ' while TextBox402's "1" is still written.
            f.TextBox401.Text = "x"
            f.TextBox402.Text = "1"
            ClickOn(f, f.TabPage4, f.Button401)
        End Using
        AssertStored(1, AdapterKey, "DisableOGL10BitPixelFormats")
        AssertStored(0, AdapterKey, "OGL_ThreadControl")
    End Sub

    <Fact>
    Public Sub AntiAliasingSelectsAndWritesUnicodeText()
        Registry.SetValue(UmdKey, "AntiAlias", New Byte() {&H32, 0}, RegistryValueKind.Binary)
        Using f = NewForm1()
            ' The seeded byte &H32 is the ASCII digit 2, which TabPage5_ maps to index 1, "User
            ' Defined".
            Assert.Equal(Of Object)("User Defined", f.ComboBox501.SelectedItem)
            f.ComboBox503.SelectedItem = "Edge-detect"
            f.ComboBox502.SelectedItem = "Multi-sample AA"
            f.ComboBox504.SelectedItem = "Standard:16"
            f.TextBox507.Text = ""
            f.TextBox508.Text = "2"
            DeleteUmdValue("MLF")
            ClickOn(f, f.TabPage5, f.Button501)
            Assert.Equal("", f.TextBox508.Text)
            ' ASD was not seeded, so the load writes its default, and TabPage5_ decodes that
            ' default as UTF-16 to "-1".
            Assert.Equal("-1", f.TextBox502.Text)
        End Using
        ' Choosing Edge-detect stores the digit 3, matching "Edge-detect:3" in AAF_Value_SET.
        AssertStored(New Byte() {&H33, 0}, UmdKey, "AAF")
        AssertStored(Text.Encoding.Unicode.GetBytes("16"), UmdKey, "AntiAliasSamples")
        ' Written as UTF-16 text, "16" and "-1" read back whole.
        Using f = NewForm1()
            Assert.Equal(Of Object)("Standard:16", f.ComboBox504.SelectedItem)
            Assert.Equal("-1", f.TextBox502.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AnisotropicFilteringSelectsAndWrites()
        Registry.SetValue(UmdKey, "AnisoDegree", Text.Encoding.Unicode.GetBytes("8"), RegistryValueKind.Binary)
        Registry.SetValue(AdapterKey, "AnisotropyOptimise", "0", RegistryValueKind.String)
        Using f = NewForm1()
            ' AnisoDegree is stored as UTF-16 text, and "8" selects the "8x" entry.
            Assert.Equal(Of Object)("8x", f.ComboBox1001.SelectedItem)
            Assert.Equal("0", f.TextBox1002.Text)
            f.ComboBox1001.SelectedItem = "16x"
            f.TextBox1002.Text = ""
            f.TextBox1003.Text = "0"
            ClickOn(f, f.TabPage10, f.Button1001)
        End Using
        AssertStored(Text.Encoding.Unicode.GetBytes("16"), UmdKey, "AnisoDegree")
        AssertStored("0", AdapterKey, "TrilinearOptimise")
    End Sub

    <Fact>
    Public Sub CrossFireXSelectsAndWrites()
        Registry.SetValue(UmdKey, "MVPUMode", New Byte() {&H32, 0, 0, 0}, RegistryValueKind.Binary)
        Registry.SetValue(AdapterKey, "PP_ULPSDelayIntervalInMilliSeconds", 50000, RegistryValueKind.DWord)
        Using f = NewForm1()
            ' The MVPUMode digit 2 selects "Scissors". The assertions below show that choosing
            ' "Super AA" stores the digit 4.
            Assert.Equal(Of Object)("Scissors", f.ComboBox601.SelectedItem)
            Assert.Equal("50000", f.TextBox602.Text)
            f.TextBox601.Text = "1"
            f.TextBox602.Text = ""
            f.ComboBox601.SelectedItem = "Super AA"
            ClickOn(f, f.TabPage6, f.Button601)
        End Using
        AssertStored(1, AdapterKey, "EnableUlps")
        AssertStored(New Byte() {&H34, 0, 0, 0}, UmdKey, "MVPUMode")
    End Sub

    <Fact>
    Public Sub AdvancedShowsAndWrites()
        Registry.SetValue(AdapterKey, "DisablePCIEGen2Support", 1, RegistryValueKind.DWord)
        Using f = NewForm1()
            Assert.Equal("1", f.TextBox701.Text)
            f.TextBox701.Text = ""
            f.TextBox702.Text = "0"
            f.TextBox703.Text = "1"
            ClickOn(f, f.TabPage7, f.Button701)
            ' These checks run inside Using, before disposal, so the click itself must have made
            ' the writes.
            AssertStored(0, AdapterKey, "DisablePCIEGen3Support")
            AssertStored(New Byte() {&H31, 0}, UmdKey, "ForceDX10Only")
            ' The box was emptied before the click yet shows "1" afterwards. Empty text writes
            ' nothing, and the box is then filled from the stored DisablePCIEGen2Support.
            Assert.Equal("1", f.TextBox701.Text)
            ' A value gone since the tab loaded reads back as empty.
            f.TextBox703.Text = "2"
            DeleteUmdValue("ForceDX10Only")
            ClickOn(f, f.TabPage7, f.Button701)
            Assert.Equal("", f.TextBox703.Text)
        End Using
    End Sub

    <Fact>
    Public Sub UVDShowsAndWritesStrings()
        Registry.SetValue(AdapterKey, "HWUVD_DisableVC1", "1", RegistryValueKind.String)
        Using f = NewForm1()
            Assert.Equal("1", f.TextBox1102.Text)
            f.TextBox1101.Text = "x"
            ClickOn(f, f.TabPage11, f.Button1101)
            ' "x" writes nothing, and the box then shows "0", the default that loading created for
            ' HWUVD_DisableH264.
            Assert.Equal("0", f.TextBox1101.Text)
            f.TextBox1101.Text = "1"
            ClickOn(f, f.TabPage11, f.Button1101)
        End Using
        AssertStored("1", AdapterKey, "HWUVD_DisableH264")
    End Sub

    <Fact>
    Public Sub ResolutionsListsTheModesAndChangesTheCurrentOne()
        ' Mode number -1 asks EnumDisplaySettings for the display's current settings.
        Dim Current As New SoldeTo.Form1.DEVMODE
        Using f = NewForm1()
            Dim Listed = f.lvResolutions.Items.Cast(Of ListViewItem)().Select(Function(Row) String.Join(" ", Row.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(Cell) Cell.Text))).ToArray()
            ' The expected list is fixed, so this test only passes on a display that reports
            ' exactly these five modes in this order.
            Assert.Equal({"640 480 32 60", "800 600 32 60", "1024 768 16 60", "1024 768 32 60", "1280 1024 32 75"}, Listed)
            Dim Chosen = f.lvResolutions.Items(1).SubItems
            f.TextBox1.Text = Chosen(0).Text
            f.TextBox2.Text = Chosen(1).Text
            f.TextBox3.Text = Chosen(2).Text
            f.TextBox4.Text = Chosen(3).Text
            ' No message box means ChangeDisplaySettings returned DISP_CHANGE_SUCCESSFUL for 800 ×
            ' 600, 32 bits, 60 Hz.
            Assert.Equal(0, ClosingMessageBoxes(Sub() ClickOn(f, f.TabPage9, f.Button1)))
            Assert.True(SoldeTo.Form1.EnumDisplaySettings(Nothing, -1, Current))
            Assert.Equal({800, 600, 32, 60}, {Current.dmPelsWidth, Current.dmPelsHeight, Current.dmBitsPerPel, Current.dmDisplayFrequency})
            ' A mode the display doesn't have leaves the current one and tells the user.
            f.TextBox1.Text = "1234"
            Assert.Equal(1, ClosingMessageBoxes(Sub() ClickOn(f, f.TabPage9, f.Button1)))
            ' An empty height gives Val 0, which is refused, so the user gets one message and the
            ' width stays at 800.
            f.TextBox2.Text = ""
            Assert.Equal(1, ClosingMessageBoxes(Sub() ClickOn(f, f.TabPage9, f.Button1)))
            Assert.True(SoldeTo.Form1.EnumDisplaySettings(Nothing, -1, Current))
            Assert.Equal(800, Current.dmPelsWidth)
        End Using
    End Sub

    <Fact>
    Public Sub MissingValuesAreCreatedWithTheirDefaults()
        ' Only loading and disposing the form, with no button pressed, must create every missing
        ' value with the default checked below.
        NewForm1().Dispose()
        ' A fresh load stores 1 here, while OpenGLShowsAndWritesDwords seeds 0 to prove that an
        ' existing value is left alone.
        AssertStored(1, AdapterKey, "OGL_ThreadControl")
        AssertStored(0, AdapterKey, "MTEnable")
        AssertStored("0", AdapterKey, "FastColorClear")
        AssertStored(-99, AdapterKey, "PP_GPUPowerDownEnabled")
        AssertStored(0, AdapterKey, "DisableCrossFire")
        AssertStored(0, AdapterKey, "DisablePCIEGen2Support")
        AssertStored("1", AdapterKey, "AnisotropyOptimise")
        AssertStored("0", AdapterKey, "HWUVD_DisableH264")
        AssertStored(New Byte() {&H31, 0, 0, 0}, UmdKey, "GI")
        AssertStored(New Byte() {&H30, 0}, UmdKey, "ForceDX10Only")
    End Sub

    <Fact>
    Public Sub NumbersOutsideTheAcceptedSetWriteNothing()
        Using f = NewForm1()
            ' 12345 and "2" are outside the sets this tab accepts, so the defaults 30000 and -99
            ' stay stored.
            f.TextBox602.Text = "12345"
            f.TextBox604.Text = "2"
            ClickOn(f, f.TabPage6, f.Button601)
            ' "5" writes nothing, so MTMinWorkerThreads keeps the 0 created on load.
            f.TextBox302.Text = "5"
            ClickOn(f, f.TabPage3, f.Button301)
            ' 20 is not a depth the button accepts, so ForceZBufferDepth keeps its default ASCII
            ' "0".
            f.TextBox806.Text = "20"
            ClickOn(f, f.TabPage8, f.Button801)
        End Using
        AssertStored(30000, AdapterKey, "PP_ULPSDelayIntervalInMilliSeconds")
        AssertStored(-99, AdapterKey, "PP_GPUPowerDownEnabled")
        AssertStored(New Byte() {&H30, 0}, UmdKey, "ForceZBufferDepth")
        AssertStored(0, AdapterKey, "MTMinWorkerThreads")
    End Sub
End Class
