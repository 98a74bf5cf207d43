' Reads and writes display-driver switches stored as values under
' HKLM\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000, the 0000
' instance subkey of the display adapter class, with one text box per value. Two tab TextChanged
' handlers fill the boxes: each creates any missing value with a default of a fixed kind, then
' reads it back into its box. Button301_Click goes the other way and copies the eleven boxes on
' the third tab back to the key, but only when a box holds one of the exact texts it lists. The
' text boxes are the only state the readers and the writer share, and no handler here rereads the
' registry after a write. Every call touches HKEY_LOCAL_MACHINE, which normally needs
' administrator rights; without them SetValue throws and the handler stops at the failing write.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles both Click and MouseClick, and a mouse click on a Button raises both, so one mouse
    ''' click runs all the writes twice; each pass stores the same values, so the result is the same
    ''' as one pass. A key press raises only Click. Each switch is read from its own box and written
    ''' on its own, so a box with unmatched text leaves that registry value as it was while the
    ''' others still change.
    ''' </summary>
    Private Sub Button301_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button301.Click, Button301.MouseClick
        ' Text is compared as text, so only "1" or "0" matches. Empty or other text is skipped
        ' and the switches after it are still written.
        If TextBox301.Text = "1" Then
            ' SetValue creates the 0000 key if it is absent, and replaces an existing MTEnable of
            ' any kind with a DWORD 1.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "MTEnable", 1, Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf TextBox301.Text = "0" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "MTEnable", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If

        ' Only the eight texts 12, 8, 6, 4, 3, 2, 1 and 0 are accepted. For example, "5", "16",
        ' "04" or " 4" with a leading space match no branch, and MTMinWorkerThreads is left
        ' untouched. Each text matches at most one branch, so the order of the chain does not
        ' change which value is written.
        If TextBox302.Text = "12" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "MTMinWorkerThreads", 12, Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf TextBox302.Text = "8" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "MTMinWorkerThreads", 8, Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf TextBox302.Text = "6" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "MTMinWorkerThreads", 6, Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf TextBox302.Text = "4" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "MTMinWorkerThreads", 4, Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf TextBox302.Text = "3" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "MTMinWorkerThreads", 3, Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf TextBox302.Text = "2" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "MTMinWorkerThreads", 2, Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf TextBox302.Text = "1" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "MTMinWorkerThreads", 1, Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf TextBox302.Text = "0" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "MTMinWorkerThreads", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If


        ' The same eight counts are accepted here. TextBox303 is checked on its own, without
        ' looking at TextBox302, so each of the two values is written whatever the other box
        ' holds.
        If TextBox303.Text = "12" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "MTMaxWorkerThreads", 12, Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf TextBox303.Text = "8" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "MTMaxWorkerThreads", 8, Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf TextBox303.Text = "6" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "MTMaxWorkerThreads", 6, Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf TextBox303.Text = "4" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "MTMaxWorkerThreads", 4, Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf TextBox303.Text = "3" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "MTMaxWorkerThreads", 3, Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf TextBox303.Text = "2" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "MTMaxWorkerThreads", 2, Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf TextBox303.Text = "1" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "MTMaxWorkerThreads", 1, Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf TextBox303.Text = "0" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "MTMaxWorkerThreads", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If

        ' The four DWORD switches written so far are the first four names in TabPage3_'s list,
        ' which is why that handler creates exactly its first four entries as DWORDs.
        If TextBox304.Text = "1" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "WTD_EXECMODEL", 1, Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf TextBox304.Text = "0" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "WTD_EXECMODEL", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If

        ' From here on the switches use RegistryValueKind.String. The value is passed and stored as
        ' the text "1" or "0" (REG_SZ), not as a DWORD. Changing the kind changes how the stored value
        ' is typed.
        If TextBox305.Text = "1" Then
            ' TabPage3_ copies this REG_SZ text straight into TextBox305, so a stored "1" reads
            ' back as the same "1" that the comparison above expects.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "ExportWBuffer", "1", Microsoft.Win32.RegistryValueKind.String)
        ElseIf TextBox305.Text = "0" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "ExportWBuffer", "0", Microsoft.Win32.RegistryValueKind.String)
        End If

        If TextBox306.Text = "1" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "FastColorClear", "1", Microsoft.Win32.RegistryValueKind.String)
        ElseIf TextBox306.Text = "0" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "FastColorClear", "0", Microsoft.Win32.RegistryValueKind.String)
        End If

        If TextBox307.Text = "1" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "FastColorClearPrimary", "1", Microsoft.Win32.RegistryValueKind.String)
        ElseIf TextBox307.Text = "0" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "FastColorClearPrimary", "0", Microsoft.Win32.RegistryValueKind.String)
        End If

        If TextBox308.Text = "1" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "ColorCompression", "1", Microsoft.Win32.RegistryValueKind.String)
        ElseIf TextBox308.Text = "0" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "ColorCompression", "0", Microsoft.Win32.RegistryValueKind.String)
        End If

        If TextBox309.Text = "1" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "ColorFill", "1", Microsoft.Win32.RegistryValueKind.String)
        ElseIf TextBox309.Text = "0" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "ColorFill", "0", Microsoft.Win32.RegistryValueKind.String)
        End If

        ' The boxes continue as TextBox3010 and TextBox3011. They are the tenth and eleventh boxes
        ' and pair with the last two names in TabPage3_'s list.
        If TextBox3010.Text = "1" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "ForceCompressedStencil", "1", Microsoft.Win32.RegistryValueKind.String)
        ElseIf TextBox3010.Text = "0" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "ForceCompressedStencil", "0", Microsoft.Win32.RegistryValueKind.String)
        End If

        If TextBox3011.Text = "1" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "FastZClearEnabled", "1", Microsoft.Win32.RegistryValueKind.String)
        ElseIf TextBox3011.Text = "0" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "FastZClearEnabled", "0", Microsoft.Win32.RegistryValueKind.String)
        End If

        ' Refresh only repaints the tab and does not reload the boxes from the registry. A box
        ' whose text matched no branch keeps that text on screen while the stored value stays as
        ' it was.
        TabPage3.Refresh()
    End Sub
    ''' <summary>
    ''' Runs when the tab's Text property changes. Like TabPage4_, it creates each switch that
    ''' Button301_Click writes when the name is absent, then reads it into its box.
    ''' </summary>
    Private Sub TabPage3_(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage3.TextChanged
        ' Names and Boxes are parallel arrays: index i pairs a value name with its box, so both
        ' must keep the same length and order. The DWORD names must stay in the first four places
        ' because the creation step below picks the kind by index alone.
        Dim Names As String() = {"MTEnable", "MTMinWorkerThreads", "MTMaxWorkerThreads", "WTD_EXECMODEL", "ExportWBuffer", "FastColorClear", "FastColorClearPrimary", "ColorCompression", "ColorFill", "ForceCompressedStencil", "FastZClearEnabled"}
        Dim Boxes As TextBox() = {TextBox301, TextBox302, TextBox303, TextBox304, TextBox305, TextBox306, TextBox307, TextBox308, TextBox309, TextBox3010, TextBox3011}
        ' Example: on a machine with no FastColorClear value, i = 5 fails the i < 4 test. The
        ' value is created as the string "0", and TextBox306 then shows "0".
        For i As Integer = 0 To Names.Length - 1
            ' The first four are DWORDs, created as 0; the others strings, created as "0", the
            ' kinds Button301_Click writes.
            If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", Names(i), Nothing) Is Nothing Then
                ' Only absent names are created. A name that already exists with another kind, say
                ' ExportWBuffer stored as a DWORD, is left as it is and read as it stands.
                If i < 4 Then
                    My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", Names(i), 0, Microsoft.Win32.RegistryValueKind.DWord)
                Else
                    My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", Names(i), "0", Microsoft.Win32.RegistryValueKind.String)
                End If
            End If
            ' GetValue returns an Object: a boxed Integer for a DWORD or a String for REG_SZ. The
            ' assignment turns it into text by late-bound conversion, so DWORD 8 shows as "8" and
            ' REG_SZ "1" as "1".
            Boxes(i).Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", Names(i), Nothing)
        Next
        ' Me.Refresh repaints the form and its child controls, and the tab is then repainted once
        ' more.
        Me.Refresh()
        TabPage3.Refresh()
    End Sub
    ''' <summary>
    ''' Runs when TabPage4's Text property changes and fills TextBox401 to TextBox408, in that
    ''' order, from eight DWORD values in the same key. Each value goes through the same steps:
    ''' create it when absent, read it, convert it to Long and show it. OGL_ThreadControl is created
    ''' as 1 and the other seven as 0. Unlike TabPage3_, each name is written out inline rather than
    ''' kept in an array.
    ''' </summary>
    Private Sub TabPage4_(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage4.TextChanged


        ' The test passes Nothing as the default, so a value that is present with any kind, even
        ' an empty string, counts as present and is not replaced.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGL_ThreadControl", Nothing) Is Nothing Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGL_ThreadControl", 1, Microsoft.Win32.RegistryValueKind.DWord)
        End If

        Dim OGL_ThreadControl As Object
        OGL_ThreadControl = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGL_ThreadControl", Nothing)
        ' CType from Object to Long takes a boxed Integer directly and parses a numeric string, so
        ' a REG_SZ "1" also shows as 1. A non-numeric string or a binary value throws
        ' InvalidCastException, and the boxes after this one stay unfilled. A DWORD arrives as a
        ' signed Integer, so a stored 0xFFFFFFFF is shown as -1.
        Dim type1 As Long = CType(OGL_ThreadControl, Long)
        ' The Long is turned into its decimal text by implicit conversion when it is assigned to
        ' Text.
        Me.TextBox401.Text = type1


        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisableOGL10BitPixelFormats", Nothing) Is Nothing Then
            ' The default here is 0, unlike OGL_ThreadControl's 1. A changed default only matters
            ' on machines where the value is absent, because existing values are never overwritten
            ' by this handler.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisableOGL10BitPixelFormats", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If

        Dim DisableOGL10BitPixelFormats As Object
        DisableOGL10BitPixelFormats = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisableOGL10BitPixelFormats", Nothing)
        ' The same conversion rules as for TextBox401 apply, so a non-numeric stored value stops
        ' the handler here.
        Dim type10 As Long = CType(DisableOGL10BitPixelFormats, Long)
        Me.TextBox402.Text = type10


        ' Each block repeats the name literal three times: in the existence test, in SetValue and
        ' in GetValue. Renaming one copy alone would create one value but read another, which
        ' would come back as Nothing and be shown as 0.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLConvertTextures32To16", Nothing) Is Nothing Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLConvertTextures32To16", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If

        Dim OGLConvertTextures32To16 As Object
        OGLConvertTextures32To16 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLConvertTextures32To16", Nothing)
        Dim type2 As Long = CType(OGLConvertTextures32To16, Long)
        Me.TextBox403.Text = type2


        ' Same pattern: create with 0 when absent, then read, convert and show in TextBox404.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLEnableTextureCompression", Nothing) Is Nothing Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLEnableTextureCompression", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If

        Dim OGLEnableTextureCompression As Object
        OGLEnableTextureCompression = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLEnableTextureCompression", Nothing)
        Dim type3 As Long = CType(OGLEnableTextureCompression, Long)
        Me.TextBox404.Text = type3


        ' Same pattern for TextBox405. The create step runs only once per machine, since later
        ' runs find the value already present.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLFastTrilinear", Nothing) Is Nothing Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLFastTrilinear", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If

        Dim OGLFastTrilinear As Object
        OGLFastTrilinear = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLFastTrilinear", Nothing)
        Dim type4 As Long = CType(OGLFastTrilinear, Long)
        Me.TextBox405.Text = type4


        ' This block and the next differ only in the RGB and RGBA suffix of the value name and in
        ' their target boxes, TextBox406 and TextBox407.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLForceTextureCompressionRGB", Nothing) Is Nothing Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLForceTextureCompressionRGB", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If

        Dim OGLForceTextureCompressionRGB As Object
        OGLForceTextureCompressionRGB = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLForceTextureCompressionRGB", Nothing)
        Dim type5 As Long = CType(OGLForceTextureCompressionRGB, Long)
        Me.TextBox406.Text = type5


        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLForceTextureCompressionRGBA", Nothing) Is Nothing Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLForceTextureCompressionRGBA", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If

        Dim OGLForceTextureCompressionRGBA As Object
        OGLForceTextureCompressionRGBA = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "OGLForceTextureCompressionRGBA", Nothing)
        Dim type6 As Long = CType(OGLForceTextureCompressionRGBA, Long)
        Me.TextBox407.Text = type6

        ' This name does not start with OGL like the others, but it is read and written under the
        ' same literal in all three calls. It fills the last box, TextBox408.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "GLUse32BitTextures", Nothing) Is Nothing Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "GLUse32BitTextures", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If

        Dim GLUse32BitTextures As Object
        GLUse32BitTextures = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "GLUse32BitTextures", Nothing)
        ' As above, a non-numeric stored value throws here before the repaints below run.
        Dim type7 As Long = CType(GLUse32BitTextures, Long)
        Me.TextBox408.Text = type7
        ' The form and then the tab are repainted only after all eight boxes are set. If any
        ' conversion above threw, these repaints are skipped along with the rest of the handler.
        Me.Refresh()
        TabPage4.Refresh()

    End Sub

End Class
