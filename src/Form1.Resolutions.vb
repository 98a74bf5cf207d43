Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The DEVMODE structure that user32's display-mode calls fill and read, its two strings as 32
    ''' ANSI characters.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)>
    Friend Structure DEVMODE
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)> Public dmDeviceName As String
        Public dmSpecVersion As Short
        Public dmDriverVersion As Short
        Public dmSize As Short
        Public dmDriverExtra As Short
        Public dmFields As Integer
        Public dmPositionX As Integer
        Public dmPositionY As Integer
        Public dmDisplayOrientation As Integer
        Public dmDisplayFixedOutput As Integer
        Public dmColor As Short
        Public dmDuplex As Short
        Public dmYResolution As Short
        Public dmTTOption As Short
        Public dmCollate As Short
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)> Public dmFormName As String
        Public dmLogPixels As Short
        Public dmBitsPerPel As Integer
        Public dmPelsWidth As Integer
        Public dmPelsHeight As Integer
        Public dmDisplayFlags As Integer
        Public dmDisplayFrequency As Integer
        Public dmICMMethod As Integer
        Public dmICMIntent As Integer
        Public dmMediaType As Integer
        Public dmDitherType As Integer
        Public dmReserved1 As Integer
        Public dmReserved2 As Integer
        Public dmPanningWidth As Integer
        Public dmPanningHeight As Integer
    End Structure

    ' A device name of Nothing means the primary display.
    <DllImport("user32.dll", CharSet:=CharSet.Ansi)>
    Friend Shared Function EnumDisplaySettings(ByVal lpszDeviceName As String, ByVal iModeNum As Integer, ByRef lpDevMode As DEVMODE) As Boolean
    End Function

    <DllImport("user32.dll", CharSet:=CharSet.Ansi)>
    Friend Shared Function ChangeDisplaySettings(ByRef lpDevMode As DEVMODE, ByVal dwFlags As Integer) As Integer
    End Function

    Private Const DISP_CHANGE_SUCCESSFUL As Integer = 0
    Private Const DM_BITSPERPEL As Integer = &H40000
    Private Const DM_PELSWIDTH As Integer = &H80000
    Private Const DM_PELSHEIGHT As Integer = &H100000
    Private Const DM_DISPLAYFREQUENCY As Integer = &H400000

    ''' <summary>
    ''' Runs when the tab's Text property changes, as every tab loads. Lists the primary display's
    ''' modes 0, 1, 2, ... until EnumDisplaySettings returns False.
    ''' </summary>
    Private Sub TabPage9_(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage9.TextChanged
        Dim Mode As New DEVMODE
        Mode.dmSize = CShort(Marshal.SizeOf(GetType(DEVMODE)))
        Dim ModeNum As Integer = 0
        While EnumDisplaySettings(Nothing, ModeNum, Mode)
            lvResolutions.Items.Add(New ListViewItem(New String() {Mode.dmPelsWidth, Mode.dmPelsHeight, Mode.dmBitsPerPel, Mode.dmDisplayFrequency}))
            ModeNum += 1
        End While
        Me.Refresh()
        TabPage9.Refresh()
    End Sub

    ''' <summary>
    ''' Asks for width x height @ bits per pixel, frequency from the four boxes, and tells the user
    ''' when the display refuses it.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Mode As New DEVMODE
        Mode.dmSize = CShort(Marshal.SizeOf(GetType(DEVMODE)))
        ' Val reads each text's leading number; empty or other text gives 0, a mode the display
        ' refuses, so the user is told below.
        Mode.dmPelsWidth = Val(TextBox1.Text)
        Mode.dmPelsHeight = Val(TextBox2.Text)
        Mode.dmBitsPerPel = Val(TextBox3.Text)
        Mode.dmDisplayFrequency = Val(TextBox4.Text)
        Mode.dmFields = DM_PELSWIDTH Or DM_PELSHEIGHT Or DM_BITSPERPEL Or DM_DISPLAYFREQUENCY
        Dim Result As Integer = ChangeDisplaySettings(Mode, 0)
        If Result <> DISP_CHANGE_SUCCESSFUL Then
            MsgBox("The resolution could not be changed (" & Result & ").")
        End If
    End Sub
End Class
