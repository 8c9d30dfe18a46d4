''' <summary>
''' Holds program-wide shared state: the main form reference, the last search criteria, two keyboard
''' layout values with user32 declarations to read and switch layouts, default colors, and paths
''' where DATA_PATH joins the startup folder with calendar.dll, the file the event search loads.
''' </summary>
Module declares

#Region "JK KEYBOARD PART"
    Public LAST_CRITERIA As String
    Public MAIN_FORM As frmMain

#Region "declares"
    Public FARSI_LAYOUT As Long = &H4290429
    Public DEFAULT_LAYOUT As Long = &HFFFFFFFF

    Public Declare Function ActivateKeyboardLayout Lib "user32" Alias "ActivateKeyboardLayout" (ByVal HKL As IntPtr, ByVal flags As UInteger) As IntPtr
    Public Declare Function GetKeyboardLayout Lib "user32" Alias "GetKeyboardLayout" (ByVal dwLayout As UInteger) As IntPtr
#End Region

#End Region

    Public GALLAFEN_TITLE As String = "مؤسسه نمونه"
    Public APP_PATH As String = Application.StartupPath
    Public DATA_PATH As String = APP_PATH & "\calendar.dll"
    Public LAST_FORECOLOR As System.Drawing.Color = Color.Black, LAST_BACKCOLOR As System.Drawing.Color = Color.White

End Module
