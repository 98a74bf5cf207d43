' Drives Form1 as a user does: the tests run one at a time, each from an empty adapter key.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Harness
    Friend Const AdapterKey As String = "HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000"
    Friend Const UmdKey As String = AdapterKey & "\UMD"

    Friend Sub ClearAdapterKey()
        Registry.LocalMachine.DeleteSubKeyTree(AdapterKey.Substring("HKEY_LOCAL_MACHINE\".Length), False)
    End Sub

    ''' <summary>Builds Form1, closing the three message boxes that TabPage5_ shows on the way.</summary>
    Friend Function NewForm1() As SoldeTo.Form1
        Dim Closer As New Timer With {.Interval = 50}
        AddHandler Closer.Tick, Sub()
                                    For Each Open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                        If Not TypeOf Open Is SoldeTo.Form1 Then Open.Close()
                                    Next
                                End Sub
        Closer.Start()
        Try
            Return New SoldeTo.Form1()
        Finally
            Closer.Stop()
        End Try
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
