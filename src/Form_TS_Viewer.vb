' Holds part of the viewer form's state: two BASS channel handles, a DX8 parametric EQ setting,
' six fonts, tooltip limits, and two Win32 imports for key polling and icon extraction.
Imports System.ComponentModel
Imports System.Drawing
Imports Un4seen.Bass
Imports System.Threading
Imports System.Net.Sockets


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_TS_Viewer
    Inherits System.Windows.Forms.Form

    Private MausLocation As Point
    ''' <summary>
    ''' The returned Short is negative while the key is held down at call time, because its
    ''' high-order bit carries the current state.
    ''' </summary>
    Declare Function GetAsyncKeyState Lib "user32" (ByVal vKey As Integer) As Short


    Private inet_channel As Integer
    Private mp3_channel As Integer
    Private paramEQ As Un4seen.Bass.BASS_DX8_PARAMEQ
    Private sPan As TimeSpan
    Private myFont0, myFont1, myFont0_bold, myFont1_bold, myfont_shoutbox0, myfont_shoutbox1 As Font
    Private max_up_tooltip As Integer
    Private max_down_tooltip As Integer
    Private mp3_dauer_in_sek As Double
    ''' <summary>
    ''' The caller owns the returned icon handle and must release it with DestroyIcon.
    ''' </summary>
    Private Declare Function ExtractIcon Lib "shell32.dll" Alias "ExtractIconA" (ByVal hInst As IntPtr, ByVal lpszExeFileName As String, ByVal nIconIndex As Integer) As IntPtr

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
