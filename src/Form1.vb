Partial Class Form1
    Inherits System.Windows.Forms.Form

#Region "Info"

    ''' <summary>
    ''' This runs on every Timer1 tick and whenever TabPage1's text changes, so all seven boxes are
    ''' rewritten each time, not only the ones whose values moved.
    ''' </summary>
    Private Sub TabPage1_(sender As System.Object, e As System.EventArgs) Handles TabPage1.TextChanged, Timer1.Tick
        ' Dividing by 1048576 with / gives a Double, and "##0" rounds it to whole megabytes with
        ' no group separator, so 8589934592 bytes shows as 8192 MB and anything under half a
        ' megabyte as 0 MB.
        TextBox101.Text = (My.Computer.Info.TotalPhysicalMemory / (1024 * 1024)).ToString("##0") & " MB"
        ' Free memory moves between ticks, so this figure is only current as of the last tick.
        TextBox102.Text = (My.Computer.Info.AvailablePhysicalMemory / (1024 * 1024)).ToString("##0") & " MB"
        ' Virtual memory here is this process's address space, so it can read very differently
        ' from physical memory depending on whether the process runs as 32 or 64 bit.
        TextBox103.Text = (My.Computer.Info.TotalVirtualMemory / (1024 * 1024)).ToString("##0") & " MB"
        TextBox104.Text = (My.Computer.Info.AvailableVirtualMemory / (1024 * 1024)).ToString("##0") & " MB"
        TextBox105.Text = My.Computer.Name
        TextBox106.Text = My.Computer.Screen.DeviceName
        ' Bounds covers the whole primary screen including the taskbar, so a 1920 by 1080 display
        ' at 32 bits per pixel reads 1920 x 1080 @ 32bit.
        TextBox107.Text = My.Computer.Screen.Bounds.Width & " x " & My.Computer.Screen.Bounds.Height & " @ " & My.Computer.Screen.BitsPerPixel & "bit"
        ' Refresh repaints at once instead of waiting for the next paint message, so the new text
        ' shows before the handler returns.
        Me.Refresh()
        TabPage1.Refresh()
    End Sub

    ''' <summary>
    ''' Shows the driver's own values. It only reads them and creates none, so a missing key or
    ''' value leaves its box empty.
    ''' </summary>
    Private Sub TabPage2_(sender As System.Object, e As System.EventArgs) Handles TabPage2.TextChanged, TabPage2.Click
        TextBox201.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "Catalyst_Version", Nothing)
        TextBox202.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DriverDesc", Nothing)
        TextBox203.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "DriverVersion", Nothing)
        TextBox204.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "ReleaseVersion", Nothing)
        TextBox205.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "InfSection", Nothing)
        TextBox206.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "ProviderName", Nothing)
        ' The hardware information is binary: UTF-16 text, and the memory size as a 4-byte
        ' little-endian count of bytes, shown in MB as TabPage1 shows memory.
        Dim BiosString As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "HardwareInformation.BiosString", Nothing)
        If BiosString IsNot Nothing Then TextBox207.Text = System.Text.Encoding.Unicode.GetString(BiosString)
        Dim ChipType As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "HardwareInformation.ChipType", Nothing)
        If ChipType IsNot Nothing Then TextBox208.Text = System.Text.Encoding.Unicode.GetString(ChipType)
        Dim DacType As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "HardwareInformation.DacType", Nothing)
        If DacType IsNot Nothing Then TextBox209.Text = System.Text.Encoding.Unicode.GetString(DacType)
        Dim MemorySize As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "HardwareInformation.MemorySize", Nothing)
        If MemorySize IsNot Nothing Then TextBox2010.Text = (BitConverter.ToUInt32(MemorySize, 0) / (1024 * 1024)).ToString("##0") & " MB"
        TextBox2011.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "MatchingDeviceId", Nothing)
        Me.Refresh()
        TabPage2.Refresh()
    End Sub
#End Region

End Class
