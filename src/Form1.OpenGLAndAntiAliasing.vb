' Reads and writes driver settings under one adapter instance key in
' HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001, through two event handlers on the form. The button
' handler copies eight text boxes, each meant to hold 0 or 1, into DWORD values of that key. The
' tab handler first rewrites three string mapping values in the UMD subkey. It then seeds each
' binary value there with a default only when it is absent, reads the values back into text boxes
' and picks matching combo-box entries. Both handlers write under HKEY_LOCAL_MACHINE, so the
' process needs write access there or the registry calls throw.
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles both MouseClick and Click, so one mouse click on the button runs the whole body
    ''' twice. Each pass writes the same values from the same text, so the second pass leaves the
    ''' registry as the first one did.
    ''' </summary>
    Private Sub Button401_Click(sender As Object, e As EventArgs) Handles Button401.MouseClick, Button401.Click


        ' The comparison is on the text, so only "1" or "0" matches. Any other text, empty
        ' included, writes nothing and leaves the existing DWORD as it is; the settings further
        ' down are still written.
        If TextBox401.Text = "1" Then
            ' Registry.SetValue creates the key path when it does not exist yet, so no separate
            ' create step is needed before writing the DWORD.
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGL_ThreadControl", 1, RegistryValueKind.DWord)
        ElseIf TextBox401.Text = "0" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGL_ThreadControl", 0, RegistryValueKind.DWord)

        End If

        ' Boxes 402 to 408 follow the same rule as 401, each writing its own value name under the
        ' same key. The checks are independent, so one click can write some values and skip
        ' others, depending on which boxes hold exactly "0" or "1".
        If TextBox402.Text = "0" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisableOGL10BitPixelFormats", 0, RegistryValueKind.DWord)
        ElseIf TextBox402.Text = "1" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisableOGL10BitPixelFormats", 1, RegistryValueKind.DWord)

        End If

        If TextBox403.Text = "0" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLConvertTextures32To16", 0, RegistryValueKind.DWord)
        ElseIf TextBox403.Text = "1" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLConvertTextures32To16", 1, RegistryValueKind.DWord)

        End If

        If TextBox404.Text = "0" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLEnableTextureCompression", 0, RegistryValueKind.DWord)
        ElseIf TextBox404.Text = "1" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLEnableTextureCompression", 1, RegistryValueKind.DWord)

        End If

        If TextBox405.Text = "0" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLFastTrilinear", 0, RegistryValueKind.DWord)
        ElseIf TextBox405.Text = "1" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLFastTrilinear", 1, RegistryValueKind.DWord)

        End If

        If TextBox406.Text = "0" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLForceTextureCompressionRGB", 0, RegistryValueKind.DWord)
        ElseIf TextBox406.Text = "1" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLForceTextureCompressionRGB", 1, RegistryValueKind.DWord)

        End If

        If TextBox407.Text = "0" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLForceTextureCompressionRGBA", 0, RegistryValueKind.DWord)
        ElseIf TextBox407.Text = "1" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLForceTextureCompressionRGBA", 1, RegistryValueKind.DWord)

        End If

        If TextBox408.Text = "0" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "GLUse32BitTextures", 0, RegistryValueKind.DWord)
        ElseIf TextBox408.Text = "1" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "GLUse32BitTextures", 1, RegistryValueKind.DWord)

        End If


        ' Only repaints the form and the tab. Nothing is reread from the registry here, so the
        ' text boxes keep showing what was typed rather than the stored values.
        Refresh()
        TabPage4.Refresh()

    End Sub

    ''' <summary>
    ''' Runs whenever the tab page's Text property changes, not when the tab is selected. Every run
    ''' rewrites the three mapping strings, seeds missing values and rebuilds the displayed state
    ''' from the registry.
    ''' </summary>
    Private Sub TabPage5_(sender As Object, e As EventArgs) Handles TabPage5.TextChanged

        ' The key is opened only to test whether UMD exists. The handle is closed in the found
        ' branch, and the write itself goes through Registry.SetValue, which creates UMD when it
        ' is missing.
        Dim keyExist1 As RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", True)

        If keyExist1 Is Nothing Then
            MsgBox("Not Found, still added AAF_Mapping_SET")
            ' Both branches write the same string, so the existence check only decides which
            ' message box appears. The message is shown before the write, so it appears even if
            ' the write then fails.
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AAF_Mapping_SET", "0(Standard:2,Edge-detect:12) 2(Standard:2) 4(Standard:4,Edge-detect:12) 8(Standard:8,Edge-detect:24) 16(Standard:16)", RegistryValueKind.String)

        Else
            keyExist1.Close()
            MsgBox("Found, AAF_Mapping_SET added")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AAF_Mapping_SET", "0(Standard:2,Edge-detect:12) 2(Standard:2) 4(Standard:4,Edge-detect:12) 8(Standard:8,Edge-detect:24) 16(Standard:16)", RegistryValueKind.String)

        End If
        ' Same test and write for the second mapping string. The key is opened again because the
        ' earlier handle was closed in the found branch.
        Dim keyExist2 As RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", True)

        If keyExist2 Is Nothing Then
            MsgBox("Not Found, still added AAF_Value_SET")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AAF_Value_SET", "Standard:0,Edge-detect:3", RegistryValueKind.String)

        Else
            keyExist2.Close()
            MsgBox("Found, AAF_Value_SET added")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AAF_Value_SET", "Standard:0,Edge-detect:3", RegistryValueKind.String)

        End If
        ' Same pattern for the third mapping string. After the first write UMD exists, so this
        ' check normally takes the found branch.
        Dim keyExist3 As RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", True)

        If keyExist3 Is Nothing Then
            MsgBox("Not Found, still added EQAAMapping_SET")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "EQAAMapping_SET", "0(0:0,1:0) 2(0:2,1:2) 4(0:4,1:4) 8(0:8,1:8,2:16)", RegistryValueKind.String)

        Else
            keyExist3.Close()
            MsgBox("Found, EQAAMapping_SET added")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "EQAAMapping_SET", "0(0:0,1:0) 2(0:2,1:2) 4(0:4,1:4) 8(0:8,1:8,2:16)", RegistryValueKind.String)

        End If


        With ComboBox501.Items
            .AddRange(New String() {"Application Settings", "User Defined"})
        End With

        ' GetValue returns the supplied default, Nothing, both when the value is absent and when
        ' the UMD key itself is absent, so the default is seeded in either case. An existing value
        ' is left untouched whatever it holds.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AntiAlias", Nothing) Is Nothing Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AntiAlias", New Byte() {49, 0}, RegistryValueKind.Binary)
        End If

        ' A binary registry value comes back as a Byte array. ASCII decoding turns each byte into
        ' one character of the string shown in the text box.
        Dim AntiAlias = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AntiAlias", Nothing)
        Dim StrEncode As New System.Text.ASCIIEncoding
        Dim valOne As String
        valOne = StrEncode.GetString(AntiAlias)
        TextBox501.Text = valOne
        ' With late binding the text is compared as a number. The two checks select index 0 when
        ' it converts to 1 and index 1 when it converts to 2. Any other number leaves the combo
        ' box selection as it was.
        If TextBox501.Text = 1 Then
            ' SelectedItem and then SelectedIndex both point at the same entry, so the later index
            ' assignment is the one that holds.
            ComboBox501.SelectedItem = "Application Settings"
            ComboBox501.SelectedIndex = 0
            Refresh()

        End If

        If TextBox501.Text = 2 Then
            ComboBox501.SelectedItem = "User Defined"
            ComboBox501.SelectedIndex = 1
            Refresh()

        End If

        With ComboBox502.Items
            .AddRange(New String() {"Multi-sample AA", "Adaptive Multi-sample AA", "Super-sample AA"})
        End With

        ' ASD, ASE and ASTT are each checked and seeded on their own, so a single missing value is
        ' filled without rewriting the others.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ASD", Nothing) Is Nothing Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ASD", New Byte() {45, 0, 49, 0}, RegistryValueKind.Binary)
        End If
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ASE", Nothing) Is Nothing Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ASE", New Byte() {48, 0}, RegistryValueKind.Binary)
        End If
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ASTT", Nothing) Is Nothing Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ASTT", New Byte() {48, 0}, RegistryValueKind.Binary)
        End If
        Dim ASD As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ASD", Nothing)
        ' ASD is decoded as UTF-16, two bytes per character, while ASE and ASTT below use one byte
        ' per character.
        Dim StrEncode1 As New System.Text.UnicodeEncoding
        Dim valOne1 As String
        valOne1 = StrEncode1.GetString(ASD)
        TextBox502.Text = valOne1
        Dim ASE As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ASE", Nothing)
        Dim StrEncode2 As New System.Text.ASCIIEncoding
        Dim valOne2 As String
        valOne2 = StrEncode2.GetString(ASE)
        TextBox503.Text = valOne2
        Dim ASTT As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ASTT", Nothing)
        Dim StrEncode3 As New System.Text.ASCIIEncoding
        Dim valOne3 As String
        valOne3 = StrEncode3.GetString(ASTT)
        TextBox504.Text = valOne3
        ' ASE and ASTT together pick the mode. 0 and 0 give index 0, 0 and 1 give index 1, and 1
        ' and 1 give index 2. The pair 1 and 0 matches none of the three checks and leaves the
        ' selection unchanged.
        If TextBox503.Text = 0 And TextBox504.Text = 0 Then
            ComboBox502.SelectedItem = "Multi-sample AA"
            ComboBox502.SelectedIndex = 0
            Refresh()
        End If
        If TextBox503.Text = 0 And TextBox504.Text = 1 Then
            ComboBox502.SelectedItem = "Adaptive Multi-sample AA"
            ComboBox502.SelectedIndex = 1

            Refresh()
        End If
        If TextBox503.Text = 1 And TextBox504.Text = 1 Then
            ComboBox502.SelectedItem = "Super-sample AA"
            ComboBox502.SelectedIndex = 2
            Refresh()
        End If

        With ComboBox503.Items
            .AddRange(New String() {"Standard", "Edge-detect"})
        End With

        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AAF", Nothing) Is Nothing Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AAF", New Byte() {48, 0}, RegistryValueKind.Binary)
        End If
        Dim AAF As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AAF", Nothing)
        Dim StrEncode4 As New System.Text.ASCIIEncoding
        Dim valOne4 As String
        valOne4 = StrEncode4.GetString(AAF)
        TextBox505.Text = valOne4
        ' AAF is matched against 0 for Standard and 3 for Edge-detect, the same numbers as the
        ' AAF_Value_SET string written above. Any other value selects nothing.
        If TextBox505.Text = 0 Then
            ComboBox503.SelectedItem = "Standard"
            ComboBox503.SelectedIndex = 0

        End If
        If TextBox505.Text = 3 Then
            ComboBox503.SelectedItem = "Edge-detect"
            ComboBox503.SelectedIndex = 1

        End If

        With ComboBox504.Items
            ' Entry order matters: the checks below map the stored counts 0, 2, 4, 8 and 16 to
            ' indices 0 through 4 of this list.
            .AddRange(New String() {"Standard:2,Edge-detect:12,EQAA:0", "Standard:2,EQAA:2", "Standard:4,Edge-detect:12,EQAA:4", "Standard:8,Edge-detect:24,EQAA:8", "Standard:16"})
        End With

        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AntiAliasSamples", Nothing) Is Nothing Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AntiAliasSamples", New Byte() {48, 0}, RegistryValueKind.Binary)
        End If


        Dim AntiAliasSamples As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AntiAliasSamples", Nothing)
        ' Decoded as UTF-16 like ASD, so each pair of bytes from the registry yields one character
        ' of the text.
        Dim StrEncode5 As New System.Text.UnicodeEncoding
        Dim valOne5 As String
        valOne5 = StrEncode5.GetString(AntiAliasSamples)
        TextBox506.Text = valOne5
        ' For example, text that converts to 8 fails the checks for 0, 2 and 4, matches the fourth
        ' check and sets index 3. A value such as 6 matches no check and leaves the selection as
        ' it was.
        If TextBox506.Text = 0 Then
            ComboBox504.SelectedItem = "Standard:2,Edge-detect:12,EQAA:0"
            ComboBox504.SelectedIndex = 0

        End If
        If TextBox506.Text = 2 Then
            ComboBox504.SelectedItem = "Standard:2,EQAA:2"
            ComboBox504.SelectedIndex = 1

        End If

        If TextBox506.Text = 4 Then
            ComboBox504.SelectedItem = "Standard:4,Edge-detect:12,EQAA:4"
            ComboBox504.SelectedIndex = 2

        End If

        If TextBox506.Text = 8 Then
            ComboBox504.SelectedItem = "Standard:8,Edge-detect:24,EQAA:8"
            ComboBox504.SelectedIndex = 3

        End If

        If TextBox506.Text = 16 Then
            ComboBox504.SelectedItem = "Standard:16"
            ComboBox504.SelectedIndex = 4

        End If

        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "EQAA", Nothing) Is Nothing Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "EQAA", New Byte() {48, 0}, RegistryValueKind.Binary)
        End If


        ' EQAA is seeded and shown in its text box only. No combo box selection is derived from it
        ' here.
        Dim EQAA As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "EQAA", Nothing)
        Dim StrEncode7 As New System.Text.ASCIIEncoding
        Dim valOne7 As String
        valOne7 = StrEncode7.GetString(EQAA)
        TextBox507.Text = valOne7
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "MLF", Nothing) Is Nothing Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "MLF", New Byte() {48, 0}, RegistryValueKind.Binary)
        End If


        ' MLF is handled like EQAA: seeded if absent, decoded one byte per character, and
        ' displayed without driving any combo box.
        Dim MLF As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "MLF", Nothing)
        Dim StrEncode8 As New System.Text.ASCIIEncoding
        Dim valOne8 As String
        valOne8 = StrEncode8.GetString(MLF)
        TextBox508.Text = valOne8
        ' Repaints the form and tab so the updated text boxes and combo selections show at once.
        Refresh()
        TabPage5.Refresh()
    End Sub
End Class
