Option Strict Off
Option Explicit On
Module MsjWin
    'NOTIFYICONDATA: Structure Used for manipulate the tray icons
    Structure NOTIFYICONDATA
        Public cbSize As Integer
        Public hwnd As IntPtr
        Public uID As Integer
        Public uFlags As Integer
        Public uCallbackMessage As IntPtr
        Public hIcon As IntPtr
        ''' <summary>
        ''' Fixed-length buffers give the layout the ANSI Shell_NotifyIconA expects; changing a
        ''' SizeConst changes cbSize and every later field offset.
        ''' </summary>
        <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=128)> Public szTip As String
        Public dwState As Integer
        Public dwStateMask As Integer
        <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=256)> Public szInfo As String
        Public uVersion As Integer
        <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=64)> Public szInfoTitle As String
        Public dwInfoFlags As Integer
    End Structure

    'Used for manipulate the tray icons
    Private Declare Function NotifyIconA Lib "shell32.dll" Alias "Shell_NotifyIconA" (ByVal dwMessage As Integer, ByRef lpData As NOTIFYICONDATA) As Boolean

    ' Sin shell32 (fuera de Windows) no hay icono ni aviso: no hace nada.
    Function Shell_NotifyIcon(ByVal dwMessage As Integer, ByRef lpData As NOTIFYICONDATA) As Boolean
        Try
            Return NotifyIconA(dwMessage, lpData)
        Catch ex As DllNotFoundException
            Return False
        End Try
    End Function

    'Constants for NOTIFYICONDATA's uFlags field & Shell_NotifyIcon's dwMessage values
    Public Const NIF_MESSAGE As Integer = &H1 'The Message specified in the callbackMessage field of NOTIFYICONDATA will be applied to this icon's callback
    Public Const NIF_ICON As Integer = &H2 'The icon will be replaced or a new one will be added to the system tray
    Public Const NIF_STATE As Integer = &H8
    Public Const NIF_INFO As Integer = &H10
    Public Const NIF_TIP As Integer = &H4 'The ToolTipText will be replaced or a tooltip will be added to this icon
    Public Const NIM_ADD As Integer = &H0 'The icon will be added to the system tray
    Public Const NIM_MODIFY As Integer = &H1 'The icon will be modified
    Public Const NIM_DELETE As Integer = &H2 'The icon will be deleted
    Public Const NIM_SETVERSION As Integer = &H4
    Public Const NOTIFYICON_VERSION As Integer = 5
    Public Const NIS_HIDDEN As Integer = &H1
    Public Const NIS_SHAREDICON As Integer = &H2
    Public Const NIIF_ERROR As Integer = &H3
    Public Const NIIF_INFO As Integer = &H1
    Public Const NIIF_NONE As Integer = &H0
    Public Const NIIF_WARNING As Integer = &H2
    Public Const NIM_SETFOCUS As Integer = &H3
    Public Const NIIF_GUID As Integer = &H5


    Public uNIF As NOTIFYICONDATA
    Public Result As Boolean

    Public Sub AddIcon(ByRef Form As Windows.Forms.Form)
        uNIF.cbSize = Runtime.InteropServices.Marshal.SizeOf(uNIF)
        uNIF.hwnd = Form.Handle
        uNIF.uID = 1
        uNIF.uFlags = NIF_MESSAGE Or NIF_ICON Or NIF_TIP
        ' Mouse events on the icon are sent to the form's window with this message id.
        uNIF.uCallbackMessage = New IntPtr(&H500)
        uNIF.uVersion = NOTIFYICON_VERSION
        'UPGRADE_WARNING: El uso de la propiedad predeterminada del objeto Form se ha actualizado a Form.Icon.
        uNIF.hIcon = Form.Icon.Handle
        uNIF.szInfo = "sMessage"
        Result = Shell_NotifyIcon(NIM_ADD, uNIF)
    End Sub

    ''' <summary>
    ''' Relies on cbSize, hwnd and uID left in uNIF by AddIcon; call AddIcon first or the shell
    ''' finds no matching icon.
    ''' </summary>
    Public Sub WNotification(ByVal sMessage As String)
        ' Only NIF_INFO is set, so this update leaves the icon, tip and callback unchanged.
        uNIF.uFlags = NIF_INFO
        uNIF.uVersion = 1000
        uNIF.szInfoTitle = "Advertencia"
        uNIF.szInfo = sMessage
        ' ToolTipIcon.Warning, Error and Info equal NIIF_WARNING, NIIF_ERROR and NIIF_INFO (2, 3,
        ' 1), so the enum is assigned directly; Option Strict Off permits the conversion.
        uNIF.dwInfoFlags = System.Windows.Forms.ToolTipIcon.Warning
        Result = Shell_NotifyIcon(NIM_MODIFY, uNIF)
    End Sub
    Public Sub ENotification(ByVal sMessage As String)
        uNIF.uFlags = NIF_INFO
        uNIF.uVersion = 1000
        uNIF.szInfoTitle = "Error"
        uNIF.szInfo = sMessage
        uNIF.dwInfoFlags = System.Windows.Forms.ToolTipIcon.Error
        Result = Shell_NotifyIcon(NIM_MODIFY, uNIF)
    End Sub

    Public Sub INotification(ByVal sMessage As String)
        uNIF.uFlags = NIF_INFO
        uNIF.uVersion = 1000
        uNIF.szInfoTitle = "Información"
        uNIF.szInfo = sMessage
        uNIF.dwInfoFlags = System.Windows.Forms.ToolTipIcon.Info
        Result = Shell_NotifyIcon(NIM_MODIFY, uNIF)
    End Sub

    Public Sub RemoveIcon(ByRef Form As Windows.Forms.Form)
        uNIF.cbSize = Runtime.InteropServices.Marshal.SizeOf(uNIF)
        uNIF.hwnd = Form.Handle
        ' hwnd plus uID 1 identify the icon; they must match the values AddIcon used or the delete
        ' finds nothing.
        uNIF.uID = 1
        Shell_NotifyIcon(NIM_DELETE, uNIF)
    End Sub

    Function mensaje(ByVal men As String) As Integer
        ' Returns the MsgBoxResult as Integer: Yes is 6, No is 7.
        mensaje = MsgBox(men, MsgBoxStyle.YesNo, "Confirmacion de Accion")
    End Function
End Module
