' Drives Form1 as a user does: the tests run one at a time, each from an empty adapter key.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Harness
    Friend Const AdapterKey As String = "HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000"
    Friend Const UmdKey As String = AdapterKey & "\UMD"

    Friend Sub ClearAdapterKey()
        Registry.LocalMachine.DeleteSubKeyTree(AdapterKey.Substring("HKEY_LOCAL_MACHINE\".Length), False)
    End Sub

    Friend Sub DeleteUmdValue(name As String)
        Using Umd = Registry.LocalMachine.OpenSubKey(UmdKey.Substring("HKEY_LOCAL_MACHINE\".Length), True)
            Umd.DeleteValue(name)
        End Using
    End Sub

    ''' <summary>Runs the action, closing each message box it shows; returns how many it closed.</summary>
    Friend Function ClosingMessageBoxes(action As Action) As Integer
        Dim Closed As Integer = 0
        Dim Closer As New Timer With {.Interval = 50}
        AddHandler Closer.Tick, Sub()
                                    For Each Open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                        If Not TypeOf Open Is SoldeTo.Form1 Then Open.Close() : Closed += 1
                                    Next
                                End Sub
        Closer.Start()
        Try
            action()
        Finally
            Closer.Stop()
        End Try
        Return Closed
    End Function

    ''' <summary>Builds Form1, closing the three message boxes that TabPage5_ shows on the way.</summary>
    Friend Function NewForm1() As SoldeTo.Form1
        Dim f As SoldeTo.Form1 = Nothing
        ClosingMessageBoxes(Sub() f = New SoldeTo.Form1())
        Return f
    End Function

    ''' <summary>Checks the stored value's kind as well: a DWORD comes back as Integer, a string as String, binary as Byte().</summary>
    Friend Sub AssertStored(expected As Object, key As String, name As String)
        Assert.Equal(Of Object)(expected, Registry.GetValue(key, name, Nothing))
    End Sub

    Friend Sub ClickOn(f As SoldeTo.Form1, page As TabPage, button As Button)
        f.Show()
        f.TabControl1.SelectedTab = page
        button.PerformClick()
    End Sub
End Module
