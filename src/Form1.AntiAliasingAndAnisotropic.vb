Imports System.Text
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes every chosen setting, then reads all eight values back into the text boxes. A mouse
    ''' click raises both Click and MouseClick, so this runs twice, writing the same values each
    ''' time. Writing under HKEY_LOCAL_MACHINE needs administrative rights, otherwise SetValue
    ''' throws.
    ''' </summary>
    Private Sub Button501_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button501.Click, Button501.MouseClick
        Dim MyBinaryValue() As Byte

        ' With nothing selected, SelectedItem is Nothing, no branch matches and the stored value
        ' is left unchanged; the same holds for the other lists.
        If ComboBox501.SelectedItem = "Application Settings" Then
            ' Reassigning the index of the entry that just matched keeps the same selection. The
            ' number must equal that entry's position in the list, or the box would show a
            ' different entry from the one written.
            ComboBox501.SelectedIndex = 0
            ' Values are stored as UTF-16 text in a binary value, two bytes per digit: "1" is
            ' written as 31 00.
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("1")
            ' Every AntiAlias write goes to the UMD subkey of adapter instance 0000 as a Binary
            ' value, so the read-back further down has to decode bytes rather than take a string.
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AntiAlias", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf ComboBox501.SelectedItem = "User Defined" Then
            ComboBox501.SelectedIndex = 1
            ' "User Defined" stores "2", the bytes 32 00, which TextBox501 later shows through the
            ' ASCII decoding below.
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("2")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AntiAlias", MyBinaryValue, RegistryValueKind.Binary)
        End If


        ' One choice sets ASD, ASE and ASTT together: multi-sample writes -1/0/0, adaptive 1/0/1,
        ' super-sample 1/1/1. "-1" becomes four bytes, 2D 00 31 00.
        If ComboBox502.SelectedItem = "Multi-sample AA" Then
            ' All three values are overwritten for each choice, so ASD, ASE and ASTT never keep a
            ' value left from an earlier choice.
            ComboBox502.SelectedIndex = 0
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("-1")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ASD", MyBinaryValue, RegistryValueKind.Binary)
            ' The buffer is reassigned before each SetValue, so ASE gets its own "0" bytes and not
            ' the "-1" bytes that ASD just used.
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("0")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ASE", MyBinaryValue, RegistryValueKind.Binary)
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("0")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ASTT", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf ComboBox502.SelectedItem = "Adaptive Multi-sample AA" Then
            ComboBox502.SelectedIndex = 1
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("1")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ASD", MyBinaryValue, RegistryValueKind.Binary)
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("0")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ASE", MyBinaryValue, RegistryValueKind.Binary)
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("1")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ASTT", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf ComboBox502.SelectedItem = "Super-sample AA" Then
            ComboBox502.SelectedIndex = 2
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("1")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ASD", MyBinaryValue, RegistryValueKind.Binary)
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("1")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ASE", MyBinaryValue, RegistryValueKind.Binary)
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("1")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ASTT", MyBinaryValue, RegistryValueKind.Binary)
        End If

        ' The two styles map to "0" and "3" in AAF. No choice in this list writes 1 or 2.
        If ComboBox503.SelectedItem = "Standard" Then
            ComboBox503.SelectedIndex = 0
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("0")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AAF", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf ComboBox503.SelectedItem = "Edge-detect" Then
            ComboBox503.SelectedIndex = 1
            ' "3" is written as 33 00, which the ASCII read-back shows as "3" followed by a zero
            ' character.
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("3")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AAF", MyBinaryValue, RegistryValueKind.Binary)
        End If

        ' Only the Standard sample count in the label is stored;
        ' "Standard:8,Edge-detect:24,EQAA:8" writes "8", and "16" becomes 31 00 36 00.
        If ComboBox504.SelectedItem = "Standard:2,Edge-detect:12,EQAA:0" Then
            ' The first entry writes "0", not 2, although its label begins with Standard:2, so "0"
            ' and "2" stay separate values in AntiAliasSamples.
            ComboBox504.SelectedIndex = 0
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("0")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AntiAliasSamples", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf ComboBox504.SelectedItem = "Standard:2,EQAA:2" Then
            ComboBox504.SelectedIndex = 1
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("2")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AntiAliasSamples", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf ComboBox504.SelectedItem = "Standard:4,Edge-detect:12,EQAA:4" Then
            ComboBox504.SelectedIndex = 2
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("4")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AntiAliasSamples", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf ComboBox504.SelectedItem = "Standard:8,Edge-detect:24,EQAA:8" Then
            ComboBox504.SelectedIndex = 3
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("8")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AntiAliasSamples", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf ComboBox504.SelectedItem = "Standard:16" Then
            ComboBox504.SelectedIndex = 4
            ' "16" is the only two-digit sample value and takes four bytes. It comes back whole
            ' because AntiAliasSamples is decoded as UTF-16 below.
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("16")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AntiAliasSamples", MyBinaryValue, RegistryValueKind.Binary)
        End If

        ' The text is compared as text; anything but "0" or "1", empty included, leaves EQAA
        ' unchanged.
        If TextBox507.Text = "1" Then
            ' EQAA uses the same UTF-16 form as the list-driven values, so "1" becomes 31 00.
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("1")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "EQAA", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf TextBox507.Text = "0" Then
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("0")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "EQAA", MyBinaryValue, RegistryValueKind.Binary)
        End If

        ' Same rule as EQAA: only 0 or 1 writes MLF.
        If TextBox508.Text = "1" Then
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("1")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "MLF", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf TextBox508.Text = "0" Then
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("0")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "MLF", MyBinaryValue, RegistryValueKind.Binary)
        End If

        ' These three locals are shared by all eight reads below, and each read overwrites the
        ' previous result before it is shown.
        Dim MyKeyValue As Object
        Dim MyASCIIEncoding As ASCIIEncoding
        ' A local named InStr hides the Visual Basic InStr function for the rest of this method.
        Dim InStr As String

        'Show AntiAlias
        MyKeyValue = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AntiAlias", New Byte() {})
        ' ASCII decoding turns each byte into one character, so the UTF-16 "1", 31 00, becomes "1"
        ' followed by a zero character. A missing value returns the empty default array and leaves
        ' the box empty.
        MyASCIIEncoding = New ASCIIEncoding()
        ' MyKeyValue is typed Object, so the call binds at run time and needs the stored value to
        ' be a byte array. This holds for values written by the Binary writes above.
        InStr = MyASCIIEncoding.GetString(MyKeyValue)
        TextBox501.Text = InStr

        'Show ASD
        MyKeyValue = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ASD", New Byte() {})
        ' UTF-16 decoding reads the bytes in pairs, so 2D 00 31 00 becomes "-1" with no zero
        ' characters. ASD and AntiAliasSamples are the only two of the eight values read back this
        ' way.
        InStr = New UnicodeEncoding().GetString(MyKeyValue)
        TextBox502.Text = InStr

        'Show ASE
        MyKeyValue = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ASE", New Byte() {})
        MyASCIIEncoding = New ASCIIEncoding()
        ' ASE is read the ASCII way, so a stored "1" appears as "1" plus a zero character, unlike
        ' ASD just above.
        InStr = MyASCIIEncoding.GetString(MyKeyValue)
        TextBox503.Text = InStr

        'Show ASTT
        MyKeyValue = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "ASTT", New Byte() {})
        MyASCIIEncoding = New ASCIIEncoding()
        InStr = MyASCIIEncoding.GetString(MyKeyValue)
        TextBox504.Text = InStr

        'Show AAF
        MyKeyValue = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AAF", New Byte() {})
        MyASCIIEncoding = New ASCIIEncoding()
        InStr = MyASCIIEncoding.GetString(MyKeyValue)
        TextBox505.Text = InStr

        'Show AntiAliasSamples
        MyKeyValue = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AntiAliasSamples", New Byte() {})
        ' "16", stored as 31 00 36 00, decodes to "16". Read through ASCII it would become four
        ' characters.
        InStr = New UnicodeEncoding().GetString(MyKeyValue)
        TextBox506.Text = InStr

        'Show EQAA
        MyKeyValue = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "EQAA", New Byte() {})
        MyASCIIEncoding = New ASCIIEncoding()
        InStr = MyASCIIEncoding.GetString(MyKeyValue)
        ' The decoded text replaces what was typed in TextBox507, and that same box is the input
        ' the next click tests.
        TextBox507.Text = InStr

        'Show MLF
        MyKeyValue = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "MLF", New Byte() {})
        MyASCIIEncoding = New ASCIIEncoding()
        InStr = MyASCIIEncoding.GetString(MyKeyValue)
        TextBox508.Text = InStr

        ' Repaints the whole form first, then the tab page that holds these controls.
        Refresh()
        TabPage5.Refresh()
    End Sub



    ''' <summary>
    ''' Runs each time the tab page's Text changes. Missing values are created first so the reads
    ''' that follow find something to decode.
    ''' </summary>
    Private Sub TabPage10_(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage10.TextChanged
        ' This holds the 1 that CStr turns into text for the two string defaults further down. It
        ' is never stored as a number.
        Dim MyDwordValue As Int32
        Dim MyBinaryValue() As Byte

        ' Each run appends the five items again, so after a second run the list holds duplicates;
        ' the indexes 0 to 4 set below refer to the first copy.
        ComboBox1001.Items.AddRange(New Object() {"Application Settings", "2x", "4x", "8x", "16x"})

        ' A missing AnisoDegree is created as "0", UTF-16 bytes 30 00, meaning "Application
        ' Settings".
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AnisoDegree", Nothing) Is Nothing Then
            ' "0" in UTF-16 is 30 00, the same bytes Button1001 writes for "Application Settings",
            ' so a newly created default and a saved choice cannot be told apart.
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("0")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AnisoDegree", MyBinaryValue, RegistryValueKind.Binary)
        End If
        ' The value is read again after the possible write, so a freshly created default is what
        ' gets decoded.
        Dim MyKeyValue As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AnisoDegree", Nothing)
        ' Decoded with the same UTF-16 encoding used for writing, so 31 00 36 00 reads back as
        ' "16".
        Dim MyUnicodeEncoding As UnicodeEncoding = New UnicodeEncoding()
        ' MyKeyValue is passed as Object and converted to a byte array at run time, so a value of
        ' another registry kind would fail at this call.
        Dim InStr As String = MyUnicodeEncoding.GetString(MyKeyValue)
        ' The box now holds the number that the five comparisons below test.
        TextBox1001.Text = InStr

        ' The text is compared as a number, so non-numeric text throws. Only 0, 2, 4, 8 and 16
        ' pick an entry; any other value leaves the selection as it was.
        If TextBox1001.Text = 0 Then
            ComboBox1001.SelectedItem = "Application Settings"
            ' Assigning SelectedItem has already selected the first matching copy, and setting the
            ' index to the same position keeps it there.
            ComboBox1001.SelectedIndex = 0
            Refresh()
        End If
        If TextBox1001.Text = 2 Then
            ComboBox1001.SelectedItem = "2x"
            ComboBox1001.SelectedIndex = 1
            Refresh()
        End If
        If TextBox1001.Text = 4 Then
            ComboBox1001.SelectedItem = "4x"
            ComboBox1001.SelectedIndex = 2
            Refresh()
        End If
        If TextBox1001.Text = 8 Then
            ComboBox1001.SelectedItem = "8x"
            ComboBox1001.SelectedIndex = 3
            Refresh()
        End If
        If TextBox1001.Text = 16 Then
            ComboBox1001.SelectedItem = "16x"
            ComboBox1001.SelectedIndex = 4
            Refresh()
        End If

        ' These two settings sit on the adapter key itself, not under UMD, and are stored as
        ' strings.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "AnisotropyOptimise", Nothing) Is Nothing Then
            MyDwordValue = 1
            ' With RegistryValueKind.String the integer is passed as its text, so 1 is stored as
            ' "1" and reads back as a String.
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "AnisotropyOptimise", CStr(MyDwordValue), RegistryValueKind.String)
        End If
        Dim MyKeyValue1 As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "AnisotropyOptimise", Nothing)
        ' The value was written with the string kind, so CType passes the String through. If
        ' GetValue returns Nothing, the box is shown empty.
        Dim InStr1 As String = CType(MyKeyValue1, String)
        TextBox1002.Text = InStr1

        ' This is the same create-if-missing step as for AnisotropyOptimise, with the same default
        ' "1", on the adapter key rather than UMD.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "TrilinearOptimise", Nothing) Is Nothing Then
            MyDwordValue = 1
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "TrilinearOptimise", CStr(MyDwordValue), RegistryValueKind.String)
        End If
        Dim MyKeyValue2 As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "TrilinearOptimise", Nothing)
        Dim InStr2 As String = CType(MyKeyValue2, String)
        TextBox1003.Text = InStr2

        ' Repaints the form and then this tab page after the combo selection and the three boxes
        ' change.
        Refresh()
        TabPage10.Refresh()
    End Sub

    ''' <summary>
    ''' Writes the anisotropic choices, then reads all three values back. As with Button501, a mouse
    ''' click runs this twice.
    ''' </summary>
    Private Sub Button1001_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1001.Click, Button1001.MouseClick
        ' This carries only 0 or 1 into CStr, so both optimise values are stored as the strings
        ' "0" or "1" and never as DWords.
        Dim MyDwordValue As Int32
        Dim MyBinaryValue() As Byte

        ' List entries map to AnisoDegree as "Application Settings" to "0" and "2x" to "16x" to
        ' "2" to "16", the same values the tab page handler turns back into a selection.
        If ComboBox1001.SelectedItem = "Application Settings" Then
            ' The reassigned positions must follow the order in which the tab page handler adds
            ' the entries: Application Settings, 2x, 4x, 8x, 16x.
            ComboBox1001.SelectedIndex = 0
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("0")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AnisoDegree", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf ComboBox1001.SelectedItem = "2x" Then
            ComboBox1001.SelectedIndex = 1
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("2")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AnisoDegree", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf ComboBox1001.SelectedItem = "4x" Then
            ComboBox1001.SelectedIndex = 2
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("4")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AnisoDegree", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf ComboBox1001.SelectedItem = "8x" Then
            ComboBox1001.SelectedIndex = 3
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("8")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AnisoDegree", MyBinaryValue, RegistryValueKind.Binary)
        ElseIf ComboBox1001.SelectedItem = "16x" Then
            ComboBox1001.SelectedIndex = 4
            ' "16" gives four bytes, 31 00 36 00, and is the only two-digit degree. The UTF-16
            ' read-back below keeps it intact.
            MyBinaryValue = System.Text.Encoding.Unicode.GetBytes("16")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AnisoDegree", MyBinaryValue, RegistryValueKind.Binary)
        End If

        ' Only 0 or 1 is written; any other text, empty included, leaves the stored value
        ' unchanged.
        If TextBox1002.Text = "1" Then
            ' With RegistryValueKind.String, CStr(1) stores the text "1" on the adapter key
            ' itself, where the tab page handler reads it back with CType.
            MyDwordValue = 1
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "AnisotropyOptimise", CStr(MyDwordValue), RegistryValueKind.String)
        ElseIf TextBox1002.Text = "0" Then
            MyDwordValue = 0
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "AnisotropyOptimise", CStr(MyDwordValue), RegistryValueKind.String)
        End If

        ' TrilinearOptimise follows the same rule as TextBox1002: only exact "1" or "0" text
        ' writes a value.
        If TextBox1003.Text = "1" Then
            MyDwordValue = 1
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "TrilinearOptimise", CStr(MyDwordValue), RegistryValueKind.String)
        ElseIf TextBox1003.Text = "0" Then
            MyDwordValue = 0
            Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "TrilinearOptimise", CStr(MyDwordValue), RegistryValueKind.String)
        End If

        ' The read-back replaces the typed text in TextBox1002 and 1003 with the stored strings.
        Dim MyKeyValue As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000\UMD", "AnisoDegree", New Byte() {})
        ' AnisoDegree is decoded as UTF-16, the same encoding every branch above used to write it,
        ' so "16" comes back as two characters.
        Dim MyUnicodeEncoding As UnicodeEncoding = New UnicodeEncoding()
        ' If the value is missing from an existing UMD key, the empty default array decodes to an
        ' empty string, so the box is cleared rather than keeping the old text.
        Dim InStr As String = MyUnicodeEncoding.GetString(MyKeyValue)
        TextBox1001.Text = InStr

        Dim MyKeyValue1 As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "AnisotropyOptimise", Nothing)
        ' Both optimise values were written with the string kind, so GetValue returns a String and
        ' CType only changes the static type.
        Dim InStr1 As String = CType(MyKeyValue1, String)
        TextBox1002.Text = InStr1

        Dim MyKeyValue2 As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Control\Class\{4D36E968-E325-11CE-BFC1-08002BE10318}\0000", "TrilinearOptimise", Nothing)
        Dim InStr2 As String = CType(MyKeyValue2, String)
        TextBox1003.Text = InStr2

        ' The repaint runs after all three boxes are rewritten, so the page shows the stored
        ' values and not the typed ones.
        Refresh()
        TabPage10.Refresh()
    End Sub
End Class
