' Loads and saves driver tuning values under HKEY_LOCAL_MACHINE, in the 0000 subkey of a device
' class key and its UMD child, and shows them on two tab pages of Form1. Each tab's TextChanged
' handler first creates any missing value with a default, then reads every value back into a text
' box, so the form shows what is actually stored rather than the default it assumed.
' Button601_Click writes the tab-six text boxes and combo box back to the same value names,
' accepting only a fixed set of strings per setting, then rereads all of them to refresh the
' display. DWord values are converted to Long for display, and the two binary values under UMD are
' shown as ASCII text, one character per stored byte.
Imports Microsoft.Win32
Imports System.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when TabPage6's Text property changes, not when the tab is selected. Every setting goes
    ''' through the same steps: test for Nothing, create with a default if absent, read again,
    ''' convert and show. The second read is needed because the first one returned Nothing for a
    ''' missing value, and converting that would show 0 instead of the created default.
    ''' </summary>
    Private Sub TabPage6_(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage6.TextChanged
        ' GetValue returns the default argument, Nothing here, when the value name is absent, so
        ' the Is Nothing test below tells a missing value apart from a stored 0.
        Dim EnableUlps As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "EnableUlps", Nothing)
        If EnableUlps Is Nothing Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "EnableUlps", 0, RegistryValueKind.DWord)
        End If
        Dim EnableUlpsValue As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "EnableUlps", Nothing)
        ' The Object converts implicitly. A DWord comes back as Integer and widens to Long, so a
        ' stored -99 displays as "-99".
        Dim EnableUlpsValueint As Long = EnableUlpsValue
        Me.TextBox601.Text = EnableUlpsValueint
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "PP_ULPSDelayIntervalInMilliSeconds", Nothing) Is Nothing Then
            ' 30000 is the default for a missing interval and also one of the six strings that
            ' Button601_Click accepts, so saving without editing the box rewrites the same value.
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "PP_ULPSDelayIntervalInMilliSeconds", 30000, RegistryValueKind.DWord)
        End If
        Dim PP_ULPSDelayIntervalInMilliSecondsValue As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "PP_ULPSDelayIntervalInMilliSeconds", Nothing)
        Dim PP_ULPSDelayIntervalInMilliSecondsValueint As Long = PP_ULPSDelayIntervalInMilliSecondsValue
        Me.TextBox602.Text = PP_ULPSDelayIntervalInMilliSecondsValueint
        ' The five labels are in the same order as the indexes 0 to 4 used below and in
        ' Button601_Click, so a label and its index must move together if the list is reordered.
        Me.ComboBox601.Items.AddRange(New String() {"Off",
                                            "AFR",
                                            "Scissors",
                                            "Checker board",
                                            "Super AA"
                                           })
        ' MVPUMode lives in the UMD child key, not in 0000 itself. SetValue creates UMD if it does
        ' not exist yet.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "MVPUMode", Nothing) Is Nothing Then
            ' The default for a missing MVPUMode is the same four-byte array that Button601_Click
            ' writes for "Off".
            Dim MyBinaryValue As Byte() = New Byte() {&H30, &H0, &H0, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "MVPUMode", MyBinaryValue, RegistryValueKind.Binary)
        End If
        Dim MVPUMode As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "MVPUMode", Nothing)
        Dim MVPUModeen As New ASCIIEncoding
        ' GetString turns each stored byte into one character, trailing zero bytes included, so
        ' the box holds a decode of the raw bytes rather than a parsed number.
        Dim MVPUModestring As String = MVPUModeen.GetString(MVPUMode)
        Me.TextBox603.Text = MVPUModestring
        ' Each of these tests converts the box's text to a number before comparing. A value
        ' outside 0 to 4 matches no branch and leaves ComboBox601's selection as it was.
        If Me.TextBox603.Text = 0 Then
            Me.ComboBox601.SelectedItem = "Off"
            ComboBox601.SelectedIndex = 0
        End If
        If Me.TextBox603.Text = 1 Then
            Me.ComboBox601.SelectedItem = "AFR"
            ComboBox601.SelectedIndex = 1
        End If
        If Me.TextBox603.Text = 2 Then
            Me.ComboBox601.SelectedItem = "Scissors"
            ComboBox601.SelectedIndex = 2
        End If
        If Me.TextBox603.Text = 3 Then
            Me.ComboBox601.SelectedItem = "Checker board"
            ComboBox601.SelectedIndex = 3
        End If
        If Me.TextBox603.Text = 4 Then
            Me.ComboBox601.SelectedItem = "Super AA"
            ComboBox601.SelectedIndex = 4
        End If
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "PP_GPUPowerDownEnabled", Nothing) Is Nothing Then
            ' A missing entry is created as -99 rather than 0 or 1, here and for
            ' PP_EnableCFULPSPolicy. The apply handler never writes -99. It only replaces the value
            ' when the user enters 0 or 1. A missing Disable switch is created as 0, not disabled,
            ' as the driver takes it when absent.
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "PP_GPUPowerDownEnabled", -99, RegistryValueKind.DWord)
        End If
        Dim PP_GPUPowerDownEnabled As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "PP_GPUPowerDownEnabled", Nothing)
        Dim PP_GPUPowerDownEnabledint As Long = PP_GPUPowerDownEnabled
        ' The text box receives the Long as text, so the -99 created above shows as "-99" until
        ' the user enters 0 or 1 and saves.
        Me.TextBox604.Text = PP_GPUPowerDownEnabledint
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "PP_EnableCFULPSPolicy", Nothing) Is Nothing Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "PP_EnableCFULPSPolicy", -99, RegistryValueKind.DWord)
        End If
        Dim PP_EnableCFULPSPolicy As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "PP_EnableCFULPSPolicy", Nothing)
        Dim PP_EnableCFULPSPolicyint As Long = PP_EnableCFULPSPolicy
        Me.TextBox605.Text = PP_EnableCFULPSPolicyint
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisableFireGLCrossfire", Nothing) Is Nothing Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisableFireGLCrossfire", 0, RegistryValueKind.DWord)
        End If
        Dim DisableFireGLCrossfire As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisableFireGLCrossfire", Nothing)
        Dim DisableFireGLCrossfireint As Long = DisableFireGLCrossfire
        Me.TextBox606.Text = DisableFireGLCrossfireint
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisableCrossFire", Nothing) Is Nothing Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisableCrossFire", 0, RegistryValueKind.DWord)
        End If
        Dim DisableCrossFire As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisableCrossFire", Nothing)
        Dim DisableCrossFireint As Long = DisableCrossFire
        Me.TextBox607.Text = DisableCrossFireint
        ' Repaints the form and the tab at once so the new text box contents appear before the
        ' handler returns.
        Me.Refresh()
        TabPage6.Refresh()
    End Sub
    ''' <summary>
    ''' Handles both MouseClick and Click, so a mouse click runs the body twice and a key press
    ''' once. The second pass writes back the values the first pass just reread, and the stored
    ''' result is the same.
    ''' </summary>
    Private Sub Button601_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button601.MouseClick, Button601.Click
        ' Each text box is compared as text. Text that matches no accepted value, empty
        ' included, writes nothing for that box, and the settings after it are still written.
        If Me.TextBox601.Text = "0" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "EnableUlps", 0, RegistryValueKind.DWord)
        ElseIf Me.TextBox601.Text = "1" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "EnableUlps", 1, RegistryValueKind.DWord)
        End If
        ' Only the six exact strings from 10000 to 60000, in steps of 10000, are written. For
        ' example, "35000" or "30000 " with a trailing space matches none, nothing is written, and
        ' the reread below puts the stored value, such as 30000, back in the box.
        If Me.TextBox602.Text = "60000" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "PP_ULPSDelayIntervalInMilliSeconds", 60000, RegistryValueKind.DWord)
        ElseIf Me.TextBox602.Text = "50000" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "PP_ULPSDelayIntervalInMilliSeconds", 50000, RegistryValueKind.DWord)
        ElseIf Me.TextBox602.Text = "40000" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "PP_ULPSDelayIntervalInMilliSeconds", 40000, RegistryValueKind.DWord)
        ElseIf Me.TextBox602.Text = "30000" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "PP_ULPSDelayIntervalInMilliSeconds", 30000, RegistryValueKind.DWord)
        ElseIf Me.TextBox602.Text = "20000" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "PP_ULPSDelayIntervalInMilliSeconds", 20000, RegistryValueKind.DWord)
        ElseIf Me.TextBox602.Text = "10000" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "PP_ULPSDelayIntervalInMilliSeconds", 10000, RegistryValueKind.DWord)
        End If
        ' SelectedItem is compared with each label in turn. The matching branch writes a four-byte
        ' array whose first byte rises by one per index, &H30 for index 0 up to &H34 for index 4,
        ' and whose other three bytes are zero. With no selection, nothing is written.
        If ComboBox601.SelectedItem = "Off" Then
            ' Setting SelectedIndex again pins the combo to the index that matches the bytes just
            ' written.
            ComboBox601.SelectedIndex = 0
            Dim MyBinaryValue As Byte() = New Byte() {&H30, &H0, &H0, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "MVPUMode", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf ComboBox601.SelectedItem = "AFR" Then
            ComboBox601.SelectedIndex = 1
            Dim MyBinaryValue As Byte() = New Byte() {&H31, &H0, &H0, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "MVPUMode", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf ComboBox601.SelectedItem = "Scissors" Then
            ComboBox601.SelectedIndex = 2
            Dim MyBinaryValue As Byte() = New Byte() {&H32, &H0, &H0, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "MVPUMode", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf ComboBox601.SelectedItem = "Checker board" Then
            ComboBox601.SelectedIndex = 3
            Dim MyBinaryValue As Byte() = New Byte() {&H33, &H0, &H0, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "MVPUMode", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf ComboBox601.SelectedItem = "Super AA" Then
            ComboBox601.SelectedIndex = 4
            Dim MyBinaryValue As Byte() = New Byte() {&H34, &H0, &H0, &H0}
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "MVPUMode", MyBinaryValue, RegistryValueKind.Binary)
        End If
        ' Only 0 and 1 are written for these DWord switches. Any other value, including the -99
        ' given to the two missing PP_ entries, leaves the stored value as it is.
        If Me.TextBox604.Text = "1" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "PP_GPUPowerDownEnabled", 1, RegistryValueKind.DWord)
        ElseIf Me.TextBox604.Text = "0" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "PP_GPUPowerDownEnabled", 0, RegistryValueKind.DWord)
        End If
        If Me.TextBox605.Text = "1" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "PP_EnableCFULPSPolicy", 1, RegistryValueKind.DWord)
        ElseIf Me.TextBox605.Text = "0" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "PP_EnableCFULPSPolicy", 0, RegistryValueKind.DWord)
        End If
        ' Unlike the two PP_ switches, these two Disable switches are created as 0. A box still
        ' showing that 0 therefore rewrites 0 on every save.
        If Me.TextBox606.Text = "0" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisableFireGLCrossfire", 0, RegistryValueKind.DWord)
        ElseIf Me.TextBox606.Text = "1" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisableFireGLCrossfire", 1, RegistryValueKind.DWord)
        End If
        If Me.TextBox607.Text = "0" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisableCrossFire", 0, RegistryValueKind.DWord)
        ElseIf Me.TextBox607.Text = "1" Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisableCrossFire", 1, RegistryValueKind.DWord)
        End If
        ' From here every value is reread, so each box shows what is stored after the writes, and
        ' any entry rejected above is replaced by the value left in the registry.
        Dim EnableUlps As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "EnableUlps", Nothing)
        Dim EnableUlpsValueint As Long = EnableUlps
        Me.TextBox601.Text = EnableUlpsValueint
        Dim PP_ULPSDelayIntervalInMilliSeconds As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "PP_ULPSDelayIntervalInMilliSeconds", Nothing)
        Dim PP_ULPSDelayIntervalInMilliSecondsValueint As Long = PP_ULPSDelayIntervalInMilliSeconds
        Me.TextBox602.Text = PP_ULPSDelayIntervalInMilliSecondsValueint
        ' The default here is an empty array, not Nothing. If MVPUMode has been deleted under an
        ' existing UMD key, GetString returns an empty string instead of being handed Nothing.
        Dim MVPUMode As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "MVPUMode", New Byte() {})
        Dim MVPUModeen As New ASCIIEncoding
        Dim MVPUModestring As String = MVPUModeen.GetString(MVPUMode)
        ' Only the text box is refreshed. The combo box keeps the selection the user made, because
        ' the text-to-index mapping from the TabPage6 handler is not repeated here.
        Me.TextBox603.Text = MVPUModestring
        Dim PP_GPUPowerDownEnabled As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "PP_GPUPowerDownEnabled", Nothing)
        Dim PP_GPUPowerDownEnabledint As Long = PP_GPUPowerDownEnabled
        Me.TextBox604.Text = PP_GPUPowerDownEnabledint
        Dim PP_EnableCFULPSPolicy As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "PP_EnableCFULPSPolicy", Nothing)
        Dim PP_EnableCFULPSPolicyint As Long = PP_EnableCFULPSPolicy
        Me.TextBox605.Text = PP_EnableCFULPSPolicyint
        Dim DisableFireGLCrossfire As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisableFireGLCrossfire", Nothing)
        Dim DisableFireGLCrossfireint As Long = DisableFireGLCrossfire
        Me.TextBox606.Text = DisableFireGLCrossfireint
        Dim DisableCrossFire As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisableCrossFire", Nothing)
        Dim DisableCrossFireint As Long = DisableCrossFire
        Me.TextBox607.Text = DisableCrossFireint
        ' Repaints at once so the reread values show immediately, matching the end of the loader.
        Me.Refresh()
        TabPage6.Refresh()
    End Sub
    ''' <summary>
    ''' This uses the same create-then-read pattern as TabPage6. Missing PCIe DWords get 0.
    ''' </summary>
    Private Sub TabPage7_(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage7.TextChanged
        ' Like the tab-six handler, this runs on TabPage7's TextChanged and tests for Nothing
        ' before any create, so an existing value, whatever its contents, is never overwritten.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisablePCIEGen2Support", Nothing) Is Nothing Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisablePCIEGen2Support", 0, RegistryValueKind.DWord)
        End If
        ' The local variable name leaves out "Gen", but the value read is DisablePCIEGen2Support,
        ' the same name tested and created just above.
        Dim DisablePCIE2Support As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisablePCIEGen2Support", Nothing)
        Dim DisablePCIE2Supportint As Long = DisablePCIE2Support
        Me.TextBox701.Text = DisablePCIE2Supportint
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisablePCIEGen3Support", Nothing) Is Nothing Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisablePCIEGen3Support", 0, RegistryValueKind.DWord)
        End If
        Dim DisablePCIE3Support As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DisablePCIEGen3Support", Nothing)
        ' A DWord converts to Long here. A value stored under this name as another kind, such as
        ' binary, would not convert this way, so this conversion relies on the DWord kind written
        ' above.
        Dim DisablePCIE3Supportint As Long = DisablePCIE3Support
        Me.TextBox702.Text = DisablePCIE3Supportint
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ForceDX10Only", Nothing) Is Nothing Then
            ' ForceDX10Only is created as binary "0", the bytes Button701_Click writes for 0, not a
            ' DWord like the PCIe switches. It is shown as ASCII text.
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ForceDX10Only", New Byte(1) {48, 0}, RegistryValueKind.Binary)
        End If
        ' The default is Nothing, so this read depends on the create step above having run, or on
        ' the value already existing.
        Dim ForceDX10Only As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ForceDX10Only", Nothing)
        Dim ForceDX10Onlyen As New ASCIIEncoding
        ' Decodes one character per stored byte, so the two-byte default gives a two-character
        ' string, while a longer stored array gives more characters.
        Dim ForceDX10Onlystring As String = ForceDX10Onlyen.GetString(ForceDX10Only)
        Me.TextBox703.Text = ForceDX10Onlystring
        ' Repaints the form and this tab so the three boxes show the new text at once, as the
        ' tab-six handler does.
        Me.Refresh()
        TabPage7.Refresh()
    End Sub

End Class
