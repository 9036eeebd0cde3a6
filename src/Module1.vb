' Declares the Win32 functions and constants that make the main window a layered window with a
' whole-window alpha and a transparent color key, plus INI profile read and write functions and
' the program-wide values. Alpha and ColorKey are shared state: the main form's tag parsing writes
' them and every SetLayeredWindowAttributes call reads them.
Option Strict Off
Option Explicit On
Module Module1
	
	
	'*************************************************************************************************
	'Windows API
	'*************************************************************************************************
	Public Const WS_EX_LAYERED As Integer = &H80000
	''' <summary>
	''' These are dwFlags bits for SetLayeredWindowAttributes, and OR-ing both gives 3, which
	''' applies the color key and the alpha together.
	''' </summary>
	Public Const LWA_COLORKEY As Short = 1
	Public Const LWA_ALPHA As Short = 2
	''' <summary>
	''' The extended-style index read and written by GetWindowLong and SetWindowLong.
	''' </summary>
	Public Const GWL_EXSTYLE As Short = -20
	
	''' <summary>
	''' The ANSI aliases take the handle as Integer, and nIndex selects which window long is read or
	''' written.
	''' </summary>
	Declare Function SetWindowLong Lib "user32" Alias "SetWindowLongA" (ByVal hWnd As Integer, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
	Declare Function GetWindowLong Lib "user32" Alias "GetWindowLongA" (ByVal hWnd As Integer, ByVal nIndex As Integer) As Integer
	''' <summary>
	''' bAlpha runs from 0, fully transparent, to 255, opaque, and with LWA_COLORKEY the pixels
	''' matching crKey are not drawn.
	''' </summary>
	Declare Function SetLayeredWindowAttributes Lib "user32" (ByVal hWnd As Integer, ByVal crKey As Integer, ByVal bAlpha As Integer, ByVal dwFlags As Integer) As Integer
	
	'==================================================
	'Windowsへの参照定数です
	'==================================================
	Declare Function GetPrivateProfileString Lib "kernel32"  Alias "GetPrivateProfileStringA"(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal iniFilename As String) As Integer
	Declare Function WritePrivateProfileString Lib "kernel32"  Alias "WritePrivateProfileStringA"(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
	
	'*************************************************************************************************
	'Global
	'*************************************************************************************************
	Public ApplicationName As String = "Tulipcast"
	Public Version As String = "release 17"
	Public Copyright As String = "Copyright (c) 2004-2006 YAMADA Taro"
	
	''' <summary>
	''' Starts at 255, fully opaque, until a page's tag sets another value.
	''' </summary>
	Public Alpha As Integer = 255
	''' <summary>
	''' &amp;HFFFFFF is white in the COLORREF 0x00BBGGRR layout, so white pixels stay see-through
	''' until a page supplies another key.
	''' </summary>
	Public ColorKey As Integer = &HFFFFFF
    Public HomePage As String = "http://tulipcast.example/ja/software/google.mht"
	
End Module
