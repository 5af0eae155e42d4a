''' <summary>
''' Hidden native window that exchanges registered window messages with peer processes. The
''' constructor creates a window titled with the VB.NET server name so that peers can find it with
''' FindWindow. Message ids are registered by name on first read and cached in fields that WndProc
''' and the send methods share. WndProc shows a message box for the two incoming ids. The send
''' methods find a peer window by its exact title and post an outgoing id to it. Messages arrive
''' only between construction, which creates the handle, and Dispose, which releases it.
''' </summary>
Public Class clsWindowMessaging
    Inherits NativeWindow
    Implements IDisposable

    ''' <summary>
    ''' Windows maps equal strings to the same id in every process and returns zero on failure.
    ''' </summary>
    Public Declare Function RegisterWindowMessage Lib "user32" Alias "RegisterWindowMessageA" (ByVal lpString As String) As IntPtr
    Public Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr
    ''' <summary>
    ''' FindWindowA with a null title. A String parameter of a Declare is copied back after the call,
    ''' which fails under Mono when the String is Nothing.
    ''' </summary>
    Public Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As IntPtr) As IntPtr
    ''' <summary>
    ''' Queues the message and returns without waiting for the receiver.
    ''' </summary>
    Public Declare Function PostMessage Lib "user32" Alias "PostMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As IntPtr, ByVal wParam As Integer, ByVal lParam As Integer) As IntPtr

    Public Const HWND_BROADCAST As Integer = &HFFFF

    ''' <summary>
    ''' These names must match the ones the peer processes register exactly, or the ids on each side
    ''' will differ.
    ''' </summary>
    Private Const MSG_VB6_TO_VBNET As String = "MCL_VB6_TO_VBNET"
    Private Const MSG_VBNET_TO_VB6 As String = "MCL_VBNET_TO_VB6"

    Private Const MSG_CSHARP_TO_VBNET As String = "MCL_C#_TO_VBNET"
    Private Const MSG_VBNET_TO_CSHARP As String = "MCL_VBNET_TO_C#"

    ''' <summary>
    ''' FindWindow looks for the peers by these titles; the VB.NET title is this window's own
    ''' caption.
    ''' </summary>
    Private Const VB6_WINDOWTITLE_SERVER As String = "VB6-MessageServer"
    Private Const VBNET_WINDOWTITLE_SERVER As String = "VBNET-MessageServer"
    Private Const CSHARP_WINDOWTITLE_SERVER As String = "C#-MessageServer"

    Protected Overrides Sub WndProc(ByRef m As Message)
        Select Case (m.Msg)
            ' The id getters run here, so the first message received also registers the ids.
            Case Me.VB6_TO_VBNET_MessageId.ToInt32()
                MessageBox.Show("Windows Message from VB6 Environment", "VBNETMessaging")
            Case Me.CSHARP_TO_VBNET_MessageId.ToInt32()
                MessageBox.Show("Windows Message from C# Environment", "VBNETMessaging")
        End Select
        ' Every message, handled or not, still reaches the default processing.
        MyBase.WndProc(m)
    End Sub

    Public Sub SendMessageToVB6()
        Dim hwnd As IntPtr = Me.VB6_WindowHandle
        Dim wMsg As IntPtr = Me.VBNET_TO_VB6_MessageId
        ' FindWindow returns zero when no window has that title, so nothing is posted while the
        ' peer is not running.
        If Not IntPtr.Zero.Equals(hwnd) Then PostMessage(hwnd, wMsg, 0, 0)
    End Sub

    Public Sub SendMessageToCSHARP()
        Dim hwnd As IntPtr = Me.CSHARP_WindowHandle
        Dim wMsg As IntPtr = Me.VBNET_TO_CSHARP_MessageId
        If Not IntPtr.Zero.Equals(hwnd) Then PostMessage(hwnd, wMsg, 0, 0)
    End Sub

    Public Shared ReadOnly Property FindRunningWindowByClass(ByVal classname As String) As Boolean
        Get
            ' Passing IntPtr.Zero as the title makes FindWindow match on the class name alone.
            Dim hwnd As IntPtr = FindWindow(classname, IntPtr.Zero)
            Return (CInt(hwnd) <> 0)
        End Get
    End Property

    Public ReadOnly Property VB6_WindowHandle() As IntPtr
        Get
            ' Nothing as the class name matches a window of any class, so only the exact title
            ' decides.
            Return FindWindow(Nothing, VB6_WINDOWTITLE_SERVER)
        End Get
    End Property

    Public ReadOnly Property CSHARP_WindowHandle() As IntPtr
        Get
            Return FindWindow(Nothing, CSHARP_WINDOWTITLE_SERVER)
        End Get
    End Property

    ''' <summary>
    ''' Zero means not yet registered, so a failed registration, which also returns zero, is tried
    ''' again on the next read.
    ''' </summary>
    Private _VB6_TO_VBNET_MessageId As IntPtr
    Public ReadOnly Property VB6_TO_VBNET_MessageId() As IntPtr
        Get
            If IntPtr.Zero.Equals(Me._VB6_TO_VBNET_MessageId) Then
                Me._VB6_TO_VBNET_MessageId = RegisterWindowMessage(MSG_VB6_TO_VBNET)
            End If
            Return Me._VB6_TO_VBNET_MessageId
        End Get
    End Property

    Private _CSHARP_TO_VBNET_MessageId As IntPtr
    Public ReadOnly Property CSHARP_TO_VBNET_MessageId() As IntPtr
        Get
            If IntPtr.Zero.Equals(Me._CSHARP_TO_VBNET_MessageId) Then
                Me._CSHARP_TO_VBNET_MessageId = RegisterWindowMessage(MSG_CSHARP_TO_VBNET)
            End If
            Return Me._CSHARP_TO_VBNET_MessageId
        End Get
    End Property

    Private _VBNET_TO_VB6_MessageId As IntPtr
    Public ReadOnly Property VBNET_TO_VB6_MessageId() As IntPtr
        Get
            If IntPtr.Zero.Equals(Me._VBNET_TO_VB6_MessageId) Then
                Me._VBNET_TO_VB6_MessageId = RegisterWindowMessage(MSG_VBNET_TO_VB6)
            End If
            Return Me._VBNET_TO_VB6_MessageId
        End Get
    End Property

    Private _VBNET_TO_CSHARP_MessageId As IntPtr
    Public ReadOnly Property VBNET_TO_CSHARP_MessageId() As IntPtr
        Get
            If IntPtr.Zero.Equals(Me._VBNET_TO_CSHARP_MessageId) Then
                Me._VBNET_TO_CSHARP_MessageId = RegisterWindowMessage(MSG_VBNET_TO_CSHARP)
            End If
            Return Me._VBNET_TO_CSHARP_MessageId
        End Get
    End Property

    ''' <summary>
    ''' A CreateParams with only a caption creates a window without a parent, which exists only to
    ''' receive messages.
    ''' </summary>
    Public Sub New()
        Dim cp As New CreateParams()
        cp.Caption = VBNET_WINDOWTITLE_SERVER
        Me.CreateHandle(cp)
    End Sub

    Public Sub Dispose() Implements System.IDisposable.Dispose
        ' Releasing the handle detaches this object, so WndProc gets no further messages.
        If Not Me.Handle.Equals(IntPtr.Zero) Then
            Me.ReleaseHandle()
        End If
    End Sub

End Class
