' Keeps a set of driver settings stored under one device-class key in HKEY_LOCAL_MACHINE in step
' with text boxes on two tab pages. The button handler writes three settings from their boxes and
' then reads all three back into the same boxes. The tab handler takes each value under the UMD
' subkey in turn. It writes a default only when that value is absent, reads the value, decodes its
' bytes as ASCII into a box, and selects a combo item from one of them. Both handlers write before
' they read, so the boxes show what the registry holds rather than what was typed.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The handler is wired to both Click and MouseClick, so a mouse click runs the body twice.
    ''' Each pass writes the same values and reads the same result, so the outcome is unchanged. All
    ''' writes come before all reads, so a box holding text other than "0" or "1" is overwritten
    ''' with whatever the registry already stores.
    ''' </summary>
    Private Sub Button701_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button701.Click, Button701.MouseClick
        ' The text is compared as text. Any text other than "0" or "1", such as 2 or an empty
        ' box, writes nothing for that box.
        If TextBox701.Text = "0" Then
            ' Registry.SetValue creates the subkey when it is missing and stores the Integer as a
            ' DWord. It needs write rights to this HKEY_LOCAL_MACHINE key. If a write throws,
            ' nothing after it in the handler runs, including the read-back.
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", _
                   "DisablePCIEGen2Support", _
                   0, _
                   Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf TextBox701.Text = "1" Then
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", _
                   "DisablePCIEGen2Support", _
                   1, _
                   Microsoft.Win32.RegistryValueKind.DWord)
        End If

        If TextBox702.Text = "0" Then
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", _
                   "DisablePCIEGen3Support", _
                   0, _
                   Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf TextBox702.Text = "1" Then
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", _
                   "DisablePCIEGen3Support", _
                   1, _
                   Microsoft.Win32.RegistryValueKind.DWord)
        End If

        If TextBox703.Text = "0" Then
            ' Unlike the two settings above, this one lives under the UMD subkey and is stored as
            ' a two-byte Binary value, the same shape the tab handler decodes with ASCIIEncoding.
            ' The "0" and "1" arrays differ only in their first byte.
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
                   "ForceDX10Only", _
                   New Byte() {48, &H0}, _
                   Microsoft.Win32.RegistryValueKind.Binary)
        ElseIf TextBox703.Text = "1" Then
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
                   "ForceDX10Only", _
                   New Byte() {49, &H0}, _
                   Microsoft.Win32.RegistryValueKind.Binary)
        End If

        ' The default is Nothing, so a missing name comes back as Nothing rather than throwing.
        Dim DisablePCIEGen2Support2 = _
  Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", _
     "DisablePCIEGen2Support", Nothing)

        ' CLng(Nothing) yields 0, so a missing value shows as "0". A stored DWord 1 comes back as
        ' Integer 1, becomes Long 1, and the box shows "1".
        Dim DisablePCIEGen2Support1 As Long = CLng(DisablePCIEGen2Support2)

        ' Assigning the Long to Text converts it implicitly to its decimal string.
        TextBox701.Text = DisablePCIEGen2Support1

        Dim DisablePCIEGen3Support2 = _
  Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", _
     "DisablePCIEGen3Support", Nothing)

        Dim DisablePCIEGen3Support1 As Long = CLng(DisablePCIEGen3Support2)

        TextBox702.Text = DisablePCIEGen3Support1

        ' Here the default is an empty byte array, so a missing name decodes to an empty string
        ' and clears the box.
        Dim ForceDX10Only2 = _
  Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
     "ForceDX10Only", New Byte() {})
        Dim ForceDX10Only As New System.Text.ASCIIEncoding()

        ' GetString turns every byte into one character, trailing zero bytes included. A two-byte
        ' stored value therefore becomes a two-character string in the box.
        Dim ForceDX10Only1 As String = ForceDX10Only.GetString(ForceDX10Only2)

        TextBox703.Text = ForceDX10Only1

        ' Repaints the form and the tab page so the rewritten boxes show at once.
        Me.Refresh()
        TabPage7.Refresh()
    End Sub

    ''' <summary>
    ''' Runs on each TextChanged event of the tab page. Every value repeats the same check, default,
    ''' read, decode and display sequence. Its default is written before its read, so GetString is
    ''' never handed Nothing for a value that was absent.
    ''' </summary>
    Private Sub TabPage8_(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage8.TextChanged
        ' The empty Then branch means an existing value is left untouched. Only a missing one gets
        ' the default written below.
        If Not My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "CatalystAI", Nothing) Is Nothing Then
        Else
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
                   "CatalystAI", _
                   New Byte() {48, &H0}, _
                   Microsoft.Win32.RegistryValueKind.Binary)
        End If

        Dim CatalystAI2 = _
                      Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
                         "CatalystAI", Nothing)
        Dim CatalystAI As New System.Text.ASCIIEncoding()

        ' GetString receives the raw byte array from the registry. Every byte, including the
        ' trailing zero, becomes one character of the box text.
        Dim CatalystAI1 As String = CatalystAI.GetString(CatalystAI2)

        TextBox801.Text = CatalystAI1

        If Not My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "SurfaceFormatReplacements", Nothing) Is Nothing Then
        Else
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
                   "SurfaceFormatReplacements", _
                   New Byte() {48, &H0}, _
                   Microsoft.Win32.RegistryValueKind.Binary)
        End If

        Dim SurfaceFormatReplacements2 = _
    Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
       "SurfaceFormatReplacements", Nothing)
        Dim SurfaceFormatReplacements As New System.Text.ASCIIEncoding()

        Dim SurfaceFormatReplacements1 As String = SurfaceFormatReplacements.GetString(SurfaceFormatReplacements2)

        TextBox802.Text = SurfaceFormatReplacements1

        If Not My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "TFQ", Nothing) Is Nothing Then
        Else
            ' Each default follows the same pattern: an ASCII byte followed by a zero byte,
            ' written as Binary so it decodes the same way as the rest.
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
                   "TFQ", _
                   New Byte() {48, &H0}, _
                   Microsoft.Win32.RegistryValueKind.Binary)
        End If

        Dim TFQ2 = _
Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
   "TFQ", Nothing)
        Dim TFQ As New System.Text.ASCIIEncoding()

        Dim TFQ1 As String = TFQ.GetString(TFQ2)

        TextBox803.Text = TFQ1

        If Not My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "EnableTripleBuffering", Nothing) Is Nothing Then
        Else
            ' This default differs in its first byte from the CatalystAI default. The same is true
            ' of the ExportCompressedTex and HighQualityAF defaults below.
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
                   "EnableTripleBuffering", _
                   New Byte() {49, &H0}, _
                   Microsoft.Win32.RegistryValueKind.Binary)
        End If

        Dim EnableTripleBuffering2 = _
Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
   "EnableTripleBuffering", Nothing)
        Dim EnableTripleBuffering As New System.Text.ASCIIEncoding()

        Dim EnableTripleBuffering1 As String = EnableTripleBuffering.GetString(EnableTripleBuffering2)

        TextBox804.Text = EnableTripleBuffering1

        If Not My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ExportCompressedTex", Nothing) Is Nothing Then
        Else
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
                   "ExportCompressedTex", _
                   New Byte() {49, &H0}, _
                   Microsoft.Win32.RegistryValueKind.Binary)
        End If

        Dim ExportCompressedTex2 = _
Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
   "ExportCompressedTex", Nothing)
        Dim ExportCompressedTex As New System.Text.ASCIIEncoding()

        Dim ExportCompressedTex1 As String = ExportCompressedTex.GetString(ExportCompressedTex2)

        TextBox805.Text = ExportCompressedTex1

        If Not My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ForceZBufferDepth", Nothing) Is Nothing Then
        Else
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
                   "ForceZBufferDepth", _
                   New Byte() {48, &H0}, _
                   Microsoft.Win32.RegistryValueKind.Binary)
        End If

        Dim ForceZBufferDepth2 = _
    Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
       "ForceZBufferDepth", Nothing)
        Dim ForceZBufferDepth As New System.Text.ASCIIEncoding()

        Dim ForceZBufferDepth1 As String = ForceZBufferDepth.GetString(ForceZBufferDepth2)

        TextBox806.Text = ForceZBufferDepth1

        ' Fills the combo with the two strings that the ForceZBufferDepth_SET text is compared
        ' against further down. SelectedIndex 0 and 1 refer to these items in this order.
        ComboBox801.Items.AddRange(New String() {"0 16 24", "0 16 24 32"})

        If Not My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ForceZBufferDepth_SET", Nothing) Is Nothing Then
        Else
            ' This default is eight bytes, longer than the others. All eight are decoded into
            ' TextBox807, the final zero byte included.
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
                   "ForceZBufferDepth_SET", _
                   New Byte() {48, 32, 49, 54, 32, 50, 52, &H0}, _
                   Microsoft.Win32.RegistryValueKind.Binary)
        End If

        Dim ForceZBufferDepth_SET2 = _
    Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
       "ForceZBufferDepth_SET", Nothing)
        Dim ForceZBufferDepth_SET As New System.Text.ASCIIEncoding()

        Dim ForceZBufferDepth_SET1 As String = ForceZBufferDepth_SET.GetString(ForceZBufferDepth_SET2)

        TextBox807.Text = ForceZBufferDepth_SET1

        ' The comparison is an exact string match against the combo item text. If the box text
        ' matches neither item, the combo selection is left as it was.
        If TextBox807.Text = "0 16 24" Then
            ComboBox801.SelectedItem = "0 16 24"
            ' SelectedItem selects only an item already in the list. SelectedIndex then selects by
            ' position, which depends on the AddRange order above.
            ComboBox801.SelectedIndex = 0
            Me.Refresh()
        End If

        ' The two strings differ, so at most one of these two blocks runs on any pass.
        If TextBox807.Text = "0 16 24 32" Then
            ComboBox801.SelectedItem = "0 16 24 32"
            ComboBox801.SelectedIndex = 1
            Me.Refresh()
        End If

        If Not My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "GI", Nothing) Is Nothing Then
        Else
            ' This default is four bytes long rather than two, so the decoded text in TextBox808
            ' has four characters, three of them zero bytes.
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
                   "GI", _
                   New Byte() {49, 0, 0, 0}, _
                   Microsoft.Win32.RegistryValueKind.Binary)
        End If

        Dim GI2 = _
    Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
       "GI", Nothing)
        Dim GI As New System.Text.ASCIIEncoding()

        Dim GI1 As String = GI.GetString(GI2)

        TextBox808.Text = GI1

        If Not My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "HighQualityAF", Nothing) Is Nothing Then
        Else
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
                   "HighQualityAF", _
                   New Byte() {49, &H0}, _
                   Microsoft.Win32.RegistryValueKind.Binary)
        End If

        Dim HighQualityAF2 = _
    Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
       "HighQualityAF", Nothing)
        Dim HighQualityAF As New System.Text.ASCIIEncoding()

        Dim HighQualityAF1 As String = HighQualityAF.GetString(HighQualityAF2)

        TextBox809.Text = HighQualityAF1

        If Not My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "TextureLod", Nothing) Is Nothing Then
        Else
            ' TextureLod and TextureOpt also default to four-byte values, so their boxes likewise
            ' receive four decoded characters.
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
                   "TextureLod", _
                   New Byte() {48, 0, 0, 0}, _
                   Microsoft.Win32.RegistryValueKind.Binary)
        End If

        Dim TextureLod2 = _
    Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
       "TextureLod", Nothing)
        Dim TextureLod As New System.Text.ASCIIEncoding()

        Dim TextureLod1 As String = TextureLod.GetString(TextureLod2)

        TextBox8010.Text = TextureLod1

        If Not My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "TextureOpt", Nothing) Is Nothing Then
        Else
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
                   "TextureOpt", _
                   New Byte() {48, 0, 0, 0}, _
                   Microsoft.Win32.RegistryValueKind.Binary)
        End If

        Dim TextureOpt2 = _
    Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", _
       "TextureOpt", Nothing)
        Dim TextureOpt As New System.Text.ASCIIEncoding()

        Dim TextureOpt1 As String = TextureOpt.GetString(TextureOpt2)

        TextBox8011.Text = TextureOpt1

        ' Repaints after every box and the combo have been updated, so the page shows the registry
        ' state read in this pass.
        Me.Refresh()
        TabPage8.Refresh()

    End Sub

End Class
