' Writes and reads a set of named values under two fixed keys in the local-machine registry,
' driven by buttons and a tab page on the form. One button turns the text of ten text boxes and
' one combo box into fixed byte arrays, stores them as binary values under the UMD subkey, then
' reads all eleven names back into text boxes. The tab page handler creates three string values
' holding zero where they are absent and shows them. Its button writes one of those three and then
' shows all three again. A click on the form itself hooks every text box so it repaints when its
' text changes.
Imports Microsoft.Win32
Imports System.Text
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles both Click and MouseClick, so one mouse click can run the body twice. Each write is
    ''' a fixed array chosen from the box text, so a second pass either writes the same arrays or
    ''' skips a field, and the stored values end the same.
    ''' </summary>
    Private Sub Button801_Click(sender As System.Object, e As System.EventArgs) Handles Button801.Click, Button801.MouseClick
        ' Declared as Object because Registry.GetValue returns Object. Each one holds the raw
        ' value read back after all writes.
        Dim CatalystAI As Object
        Dim SurfaceFormatReplacements As Object
        Dim TFQ As Object
        Dim EnableTripleBuffering As Object
        Dim ExportCompressedTex As Object
        Dim ForceZBufferDepth As Object
        Dim ForceZBufferDepth_SET As Object
        Dim GI As Object
        Dim HighQualityAF As Object
        Dim TextureLod As Object
        Dim TextureOpt As Object

        ' Any single ASCIIEncoding would give the same text. The numbering does not follow the box
        ' order: result6 feeds TextBox802 and result10 feeds TextBox805, so check the pairing
        ' before editing one read-back block.
        Dim MyASCIIEncoding As ASCIIEncoding
        Dim MyASCIIEncoding1 As ASCIIEncoding
        Dim MyASCIIEncoding2 As ASCIIEncoding
        Dim MyASCIIEncoding3 As ASCIIEncoding
        Dim MyASCIIEncoding4 As ASCIIEncoding
        Dim MyASCIIEncoding5 As ASCIIEncoding
        Dim MyASCIIEncoding6 As ASCIIEncoding
        Dim MyASCIIEncoding7 As ASCIIEncoding
        Dim MyASCIIEncoding8 As ASCIIEncoding
        Dim MyASCIIEncoding9 As ASCIIEncoding
        Dim MyASCIIEncoding10 As ASCIIEncoding

        Dim result As String
        Dim result1 As String
        Dim result2 As String
        Dim result3 As String
        Dim result4 As String
        Dim result5 As String
        Dim result6 As String
        Dim result7 As String
        Dim result8 As String
        Dim result9 As String
        Dim result10 As String

        ' The text is compared as text, so "0" matches and "00" does not. Text that matches no
        ' accepted value writes nothing for that field, and the later fields are still
        ' written.
        If TextBox801.Text = "0" Then
            ' Each accepted text maps to its own fixed byte array, and the trailing zero bytes are
            ' part of the stored value. CatalystAI values are two bytes long.
            Dim MyBinaryValue As Byte() = {&H30, &H0}
            ' Registry.SetValue creates the UMD key if it does not exist and replaces any current
            ' value of that name. If the write is refused, the exception leaves the handler, so
            ' the later fields are not written and nothing is read back.
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "CatalystAI", MyBinaryValue, RegistryValueKind.Binary)


        ElseIf TextBox801.Text = "1" Then

            Dim MyBinaryValue As Byte() = {&H31, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "CatalystAI", MyBinaryValue, RegistryValueKind.Binary)

        ElseIf TextBox801.Text = "2" Then

            Dim MyBinaryValue As Byte() = {&H32, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "CatalystAI", MyBinaryValue, RegistryValueKind.Binary)

        End If

        ' Only two texts are accepted here. A "2" in this box writes nothing, unlike the
        ' CatalystAI field above.
        If TextBox802.Text = "0" Then
            Dim MyBinaryValue As Byte() = {&H30, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "SurfaceFormatReplacements", MyBinaryValue, RegistryValueKind.Binary)

        ElseIf TextBox802.Text = "1" Then
            Dim MyBinaryValue As Byte() = {&H31, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "SurfaceFormatReplacements", MyBinaryValue, RegistryValueKind.Binary)

        End If

        ' TFQ is tested in the order 2, 1, 0. The texts exclude each other, so the order does not
        ' change which array is written.
        If TextBox803.Text = "2" Then
            Dim MyBinaryValue As Byte() = {&H32, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "TFQ", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf TextBox803.Text = "1" Then
            Dim MyBinaryValue As Byte() = {&H31, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "TFQ", MyBinaryValue, RegistryValueKind.Binary)

        ElseIf TextBox803.Text = "0" Then
            Dim MyBinaryValue As Byte() = {&H30, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "TFQ", MyBinaryValue, RegistryValueKind.Binary)

        End If

        ' This name and ExportCompressedTex, GI, TextureLod and TextureOpt store four bytes per
        ' value, not two. An array copied from another field would change the stored length.
        If TextBox804.Text = "1" Then
            Dim MyBinaryValue As Byte() = {&H31, &H0, &H0, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "EnableTripleBuffering", MyBinaryValue, RegistryValueKind.Binary)


        ElseIf TextBox804.Text = "0" Then

            Dim MyBinaryValue As Byte() = {&H30, &H0, &H0, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "EnableTripleBuffering", MyBinaryValue, RegistryValueKind.Binary)
        End If

        If TextBox805.Text = "1" Then
            Dim MyBinaryValue As Byte() = {&H31, &H0, &H0, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ExportCompressedTex", MyBinaryValue, RegistryValueKind.Binary)

        ElseIf TextBox805.Text = "0" Then

            Dim MyBinaryValue As Byte() = {&H30, &H0, &H0, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ExportCompressedTex", MyBinaryValue, RegistryValueKind.Binary)

        End If

        ' "0" writes four bytes. "16", "24" and "32" each write five bytes: two leading nonzero
        ' bytes, then three zero bytes.
        If TextBox806.Text = "0" Then
            Dim MyBinaryValue As Byte() = {&H30, &H0, &H0, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ForceZBufferDepth", MyBinaryValue, RegistryValueKind.Binary)

        ElseIf TextBox806.Text = "16" Then
            Dim MyBinaryValue As Byte() = {&H31, &H36, &H0, &H0, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ForceZBufferDepth", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf TextBox806.Text = "24" Then
            Dim MyBinaryValue As Byte() = {&H32, &H34, &H0, &H0, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ForceZBufferDepth", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf TextBox806.Text = "32" Then
            Dim MyBinaryValue As Byte() = {&H33, &H32, &H0, &H0, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ForceZBufferDepth", MyBinaryValue, RegistryValueKind.Binary)
        End If

        ' SelectedItem is compared as text, so with no selection neither branch runs and
        ' ForceZBufferDepth_SET keeps its stored value. Each branch sets SelectedIndex by
        ' position: 0 for the shorter list, 1 for the longer.
        If ComboBox801.SelectedItem = "0 16 24" Then
            ComboBox801.SelectedIndex = 0
            ' Eight bytes ending in a single zero byte. The single zero sets these list values
            ' apart from the single settings above.
            Dim MyBinaryValue As Byte() = {&H30, &H20, &H31, &H36, &H20, &H32, &H34, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ForceZBufferDepth_SET", MyBinaryValue, RegistryValueKind.Binary)

        ElseIf ComboBox801.SelectedItem = "0 16 24 32" Then
            ComboBox801.SelectedIndex = 1
            ' Eleven bytes, again ending in one zero byte.
            Dim MyBinaryValue As Byte() = {&H30, &H20, &H31, &H36, &H20, &H32, &H34, &H20, &H33, &H32, &H0}

            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ForceZBufferDepth_SET", MyBinaryValue, RegistryValueKind.Binary)

        End If

        ' GI accepts only "0" or "1" and stores four bytes.
        If TextBox808.Text = "0" Then
            Dim MyBinaryValue As Byte() = {&H30, &H0, &H0, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "GI", MyBinaryValue, RegistryValueKind.Binary)

        ElseIf TextBox808.Text = "1" Then

            Dim MyBinaryValue As Byte() = {&H31, &H0, &H0, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "GI", MyBinaryValue, RegistryValueKind.Binary)
        End If

        ' HighQualityAF stores two bytes, like CatalystAI, SurfaceFormatReplacements and TFQ.
        If TextBox809.Text = "1" Then
            Dim MyBinaryValue As Byte() = {&H31, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "HighQualityAF", MyBinaryValue, RegistryValueKind.Binary)

        ElseIf TextBox809.Text = "0" Then

            Dim MyBinaryValue As Byte() = {&H30, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "HighQualityAF", MyBinaryValue, RegistryValueKind.Binary)

        End If


        ' TextureLod accepts the four texts "0" to "3". Anything else, such as "4" or " 1", writes
        ' nothing.
        If TextBox8010.Text = "3" Then
            Dim MyBinaryValue As Byte() = {&H33, &H0, &H0, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "TextureLod", MyBinaryValue, RegistryValueKind.Binary)

        ElseIf TextBox8010.Text = "2" Then

            Dim MyBinaryValue As Byte() = {&H32, &H0, &H0, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "TextureLod", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf TextBox8010.Text = "1" Then

            Dim MyBinaryValue As Byte() = {&H31, &H0, &H0, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "TextureLod", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf TextBox8010.Text = "0" Then

            Dim MyBinaryValue As Byte() = {&H30, &H0, &H0, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "TextureLod", MyBinaryValue, RegistryValueKind.Binary)

        End If


        ' TextureOpt is the last write. Its read-back follows only after every field above has had
        ' its chance to write.
        If TextBox8011.Text = "1" Then
            Dim MyBinaryValue As Byte() = {&H31, &H0, &H0, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "TextureOpt", MyBinaryValue, RegistryValueKind.Binary)

        ElseIf TextBox8011.Text = "0" Then

            Dim MyBinaryValue As Byte() = {&H30, &H0, &H0, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "TextureOpt", MyBinaryValue, RegistryValueKind.Binary)

        End If

        ' Reading starts only after all writes. This way every field shows the stored value,
        ' including names whose field was skipped above. GetString turns the zero bytes into null
        ' characters in the text. A name that has gone missing since the tab loaded reads as no
        ' bytes, so its field shows empty.
        CatalystAI = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "CatalystAI", New Byte() {})
        MyASCIIEncoding = New ASCIIEncoding
        ' GetString receives the Object from GetValue and is bound at run time, which works when
        ' the stored value is a byte array.
        result = MyASCIIEncoding.GetString(CatalystAI)
        TextBox801.Text = result

        SurfaceFormatReplacements = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "SurfaceFormatReplacements", New Byte() {})
        MyASCIIEncoding6 = New ASCIIEncoding
        result6 = MyASCIIEncoding6.GetString(SurfaceFormatReplacements)
        TextBox802.Text = result6
        TFQ = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "TFQ", New Byte() {})
        MyASCIIEncoding9 = New ASCIIEncoding
        result9 = MyASCIIEncoding9.GetString(TFQ)
        TextBox803.Text = result9

        EnableTripleBuffering = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "EnableTripleBuffering", New Byte() {})
        MyASCIIEncoding1 = New ASCIIEncoding
        result1 = MyASCIIEncoding1.GetString(EnableTripleBuffering)
        TextBox804.Text = result1

        ExportCompressedTex = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ExportCompressedTex", New Byte() {})
        MyASCIIEncoding10 = New ASCIIEncoding
        result10 = MyASCIIEncoding10.GetString(ExportCompressedTex)

        TextBox805.Text = result10

        ForceZBufferDepth = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ForceZBufferDepth", New Byte() {})
        MyASCIIEncoding2 = New ASCIIEncoding
        result2 = MyASCIIEncoding2.GetString(ForceZBufferDepth)

        TextBox806.Text = result2

        ForceZBufferDepth_SET = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ForceZBufferDepth_SET", New Byte() {})
        MyASCIIEncoding3 = New ASCIIEncoding
        result3 = MyASCIIEncoding3.GetString(ForceZBufferDepth_SET)

        ' ForceZBufferDepth_SET is shown in TextBox807, not in ComboBox801, so the combo box keeps
        ' the selection set above while the box shows the stored list.
        TextBox807.Text = result3

        GI = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "GI", New Byte() {})
        MyASCIIEncoding4 = New ASCIIEncoding
        result4 = MyASCIIEncoding4.GetString(GI)

        TextBox808.Text = result4

        HighQualityAF = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "HighQualityAF", New Byte() {})
        MyASCIIEncoding5 = New ASCIIEncoding
        result5 = MyASCIIEncoding5.GetString(HighQualityAF)

        TextBox809.Text = result5
        TextureLod = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "TextureLod", New Byte() {})
        MyASCIIEncoding7 = New ASCIIEncoding
        result7 = MyASCIIEncoding7.GetString(TextureLod)

        TextBox8010.Text = result7


        TextureOpt = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "TextureOpt", New Byte() {})
        MyASCIIEncoding8 = New ASCIIEncoding
        result8 = MyASCIIEncoding8.GetString(TextureOpt)
        TextBox8011.Text = result8
        ' Refresh repaints the form and its children at once instead of at the next paint message.
        ' The tab page is then repainted again on its own.
        Me.Refresh()

        TabPage8.Refresh()
    End Sub

    ''' <summary>
    ''' Runs when the Text property of TabPage11 changes, not each time the page is shown. For each
    ''' of three names under the 0000 key it creates the value as the string "0" if it is absent,
    ''' then reads it into its box, so each box ends holding the stored string.
    ''' </summary>
    Private Sub TabPage11_(sender As System.Object, e As System.EventArgs) Handles TabPage11.TextChanged
        Dim HWUVD_DisableVC1 As Object
        Dim HWUVD_DisableH264 As Object
        Dim DisablePCIEx1LaneUVD As Object

        Dim result1 As String
        Dim result2 As String
        Dim result3 As String

        ' These stay 0 on every path and exist only to be turned into text for newly created
        ' values.
        Dim value1 As Integer
        Dim value2 As Integer
        Dim value3 As Integer

        ' With RegistryValueKind.String the integer is passed as its text, so the new value
        ' holds "0". An existing value is left as it is.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "HWUVD_DisableH264", Nothing) Is Nothing Then

            value1 = 0
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "HWUVD_DisableH264", CStr(value1), RegistryValueKind.String)

        End If

        ' Read after the possible write, so a value just created shows as "0" and an existing one
        ' shows unchanged.
        HWUVD_DisableH264 = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "HWUVD_DisableH264", Nothing)
        result2 = HWUVD_DisableH264
        TextBox1101.Text = result2


        ' Same create-then-read step for HWUVD_DisableVC1, shown in TextBox1102.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "HWUVD_DisableVC1", Nothing) Is Nothing Then

            value2 = 0
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "HWUVD_DisableVC1", CStr(value2), RegistryValueKind.String)

        End If

        HWUVD_DisableVC1 = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "HWUVD_DisableVC1", Nothing)
        result3 = HWUVD_DisableVC1
        TextBox1102.Text = result3

        ' Same step for DisablePCIEx1LaneUVD, shown in TextBox1103. Its result goes through
        ' result1 even though it is the third value handled.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisablePCIEx1LaneUVD", Nothing) Is Nothing Then

            value3 = 0
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisablePCIEx1LaneUVD", CStr(value3), RegistryValueKind.String)

        End If

        DisablePCIEx1LaneUVD = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisablePCIEx1LaneUVD", Nothing)
        result1 = DisablePCIEx1LaneUVD
        TextBox1103.Text = result1

        Me.Refresh()

        TabPage11.Refresh()
    End Sub

    ''' <summary>
    ''' Only HWUVD_DisableH264 is written from its box. TextBox1102 and TextBox1103 are refilled
    ''' with the stored values, so any edits typed into them are replaced on each click.
    ''' </summary>
    Private Sub Button1101_Click(sender As System.Object, e As System.EventArgs) Handles Button1101.Click, Button1101.MouseClick
        Dim HWUVD_DisableVC1 As Object
        Dim HWUVD_DisableH264 As Object
        Dim DisablePCIEx1LaneUVD As Object

        Dim result1 As String

        Dim result2 As String
        Dim result3 As String

        ' Only the exact texts "1" and "0" are written. Any other text writes nothing, and the box
        ' is then reset to the stored value.
        If TextBox1101.Text = "1" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "HWUVD_DisableH264", "1", RegistryValueKind.String)

        ElseIf TextBox1101.Text = "0" Then

            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "HWUVD_DisableH264", "0", RegistryValueKind.String)

        End If

        ' If the name is missing, GetValue returns Nothing, and the box is set from an empty
        ' result.
        HWUVD_DisableH264 = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "HWUVD_DisableH264", Nothing)
        result2 = HWUVD_DisableH264
        TextBox1101.Text = result2

        HWUVD_DisableVC1 = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "HWUVD_DisableVC1", Nothing)

        result3 = HWUVD_DisableVC1

        TextBox1102.Text = result3

        DisablePCIEx1LaneUVD = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisablePCIEx1LaneUVD", Nothing)
        result1 = DisablePCIEx1LaneUVD
        TextBox1103.Text = result1

        Me.Refresh()

        TabPage11.Refresh()
    End Sub

    ''' <summary>
    ''' Walks the control tree depth first: each child's own children are visited before the child
    ''' itself is checked. This way text boxes nested in panels or tab pages at any depth are found.
    ''' Every TextBox found gets TextBox_TextChanged added to its TextChanged event.
    ''' </summary>
    Private Sub UpdateControls(ByVal myControlIN As System.Windows.Forms.Control)

        For Each ctl As Object In myControlIN.Controls
            ' The recursive call receives every child, text box or not. A control without children
            ' simply ends the loop at once.
            UpdateControls(ctl)

            If TypeOf ctl Is TextBox Then
                Dim MyTexty As TextBox
                MyTexty = ctl

                AddHandler MyTexty.TextChanged, AddressOf TextBox_TextChanged
            End If

        Next

    End Sub

    ''' <summary>
    ''' Repaints the box whose text changed, so the new text shows at once.
    ''' </summary>
    Private Sub TextBox_TextChanged(sender As System.Object, e As System.EventArgs)
        ' The cast holds because UpdateControls attaches this handler only to TextBox instances.
        CType(sender, TextBox).Refresh()
    End Sub

    ''' <summary>
    ''' Form.Click is raised for clicks on the form's own surface, not on its child controls.
    ''' Hooking therefore starts from the first such click and covers the controls present at that
    ''' moment.
    ''' </summary>
    Private Sub Form1_Click(sender As System.Object, e As System.EventArgs) Handles Me.Click
        UpdateControls(Me)
    End Sub
End Class
