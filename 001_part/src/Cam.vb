' Embeds a webcam preview in a host control through the Video for Windows capture library
' (avicap32). The constructor only records the host handle and geometry. Start then creates a
' child capture window, connects the driver and turns on preview. Every other method sends a
' capture message to the window handle that Start stored in hWndC. So Start must run before the
' dialog, snapshot and recording calls, and Stop disconnects the driver and destroys that window.
Imports System
Imports System.Runtime.InteropServices

'CAM类 '
Public Class Cam
    '常量声明
    Private Const WM_USER As Integer = &H400
    ''' <summary>
    ''' Combined in Start so the capture window sits inside the host control and shows at once.
    ''' </summary>
    Private Const WS_CHILD As Integer = &H40000000
    Private Const WS_VISIBLE As Integer = &H10000000

    ''' <summary>
    ''' Every capture message is an offset from WM_USER, for example WM_CAP_DRIVER_CONNECT =
    ''' &amp;H400 + 10 = &amp;H40A.
    ''' </summary>
    Private Const WM_CAP_START As Integer = WM_USER
    Private Const WM_CAP_STOP As Integer = WM_CAP_START + 68
    Private Const WM_CAP_DRIVER_CONNECT As Integer = WM_CAP_START + 10
    Private Const WM_CAP_DRIVER_DISCONNECT As Integer = WM_CAP_START + 11
    Private Const WM_CAP_SAVEDIB As Integer = WM_CAP_START + 25
    Private Const WM_CAP_GRAB_FRAME As Integer = WM_CAP_START + 60
    Private Const WM_CAP_SEQUENCE As Integer = WM_CAP_START + 62
    ''' <summary>
    ''' The ANSI variant, matching the StringToHGlobalAnsi buffer that Kinescope passes with it.
    ''' </summary>
    Private Const WM_CAP_FILE_SET_CAPTURE_FILEA As Integer = WM_CAP_START + 20
    Private Const WM_CAP_SEQUENCE_NOFILE As Integer = WM_CAP_START + 63
    Private Const WM_CAP_SET_OVERLAY As Integer = WM_CAP_START + 51
    Private Const WM_CAP_SET_PREVIEW As Integer = WM_CAP_START + 50
    Private Const WM_CAP_SET_CALLBACK_VIDEOSTREAM As Integer = WM_CAP_START + 6
    Private Const WM_CAP_SET_CALLBACK_ERROR As Integer = WM_CAP_START + 2
    Private Const WM_CAP_SET_CALLBACK_STATUSA As Integer = WM_CAP_START + 3
    Private Const WM_CAP_SET_CALLBACK_FRAME As Integer = WM_CAP_START + 5
    ''' <summary>
    ''' Built from WM_USER rather than WM_CAP_START, which gives the same value because WM_CAP_START
    ''' equals WM_USER.
    ''' </summary>
    Private Const WM_CAP_SET_SCALE As Integer = WM_USER + 53
    Private Const WM_CAP_SET_PREVIEWRATE As Integer = WM_USER + 52

    Public Const WM_CAP_GET_CAPSTREAMPTR As Integer = WM_CAP_START + 1
    ''' <summary>
    ''' Same value as the private WM_CAP_SET_CALLBACK_STATUSA, and this one is what Start sends.
    ''' </summary>
    Public Const WM_CAP_SET_CALLBACK_STATUS As Integer = WM_CAP_START + 3
    Public Const WM_CAP_SET_CALLBACK_YIELD As Integer = WM_CAP_START + 4
    Public Const WM_CAP_SET_CALLBACK_WAVESTREAM As Integer = WM_CAP_START + 7
    Public Const WM_CAP_GET_USER_DATA As Integer = WM_CAP_START + 8
    Public Const WM_CAP_SET_USER_DATA As Integer = WM_CAP_START + 9
    Public Const WM_CAP_DRIVER_GET_NAME As Integer = WM_CAP_START + 12
    Public Const WM_CAP_DRIVER_GET_VERSION As Integer = WM_CAP_START + 13
    Public Const WM_CAP_DRIVER_GET_CAPS As Integer = WM_CAP_START + 14
    Public Const WM_CAP_FILE_SET_CAPTURE_FILE As Integer = WM_CAP_START + 20
    Public Const WM_CAP_FILE_GET_CAPTURE_FILE As Integer = WM_CAP_START + 21
    Public Const WM_CAP_FILE_ALLOCATE As Integer = WM_CAP_START + 22
    Public Const WM_CAP_FILE_SAVEAS As Integer = WM_CAP_START + 23
    Public Const WM_CAP_FILE_SET_INFOCHUNK As Integer = WM_CAP_START + 24
    Public Const WM_CAP_FILE_SAVEDIB As Integer = WM_CAP_START + 25
    Public Const WM_CAP_EDIT_COPY As Integer = WM_CAP_START + 30
    Public Const WM_CAP_SET_AUDIOFORMAT As Integer = WM_CAP_START + 35
    Public Const WM_CAP_GET_AUDIOFORMAT As Integer = WM_CAP_START + 36
    Public Const WM_CAP_DLG_VIDEOFORMAT As Integer = WM_CAP_START + 41
    Public Const WM_CAP_DLG_VIDEOSOURCE As Integer = WM_CAP_START + 42
    Public Const WM_CAP_DLG_VIDEODISPLAY As Integer = WM_CAP_START + 43
    Public Const WM_CAP_GET_VIDEOFORMAT As Integer = WM_CAP_START + 44
    Public Const WM_CAP_SET_VIDEOFORMAT As Integer = WM_CAP_START + 45
    Public Const WM_CAP_DLG_VIDEOCOMPRESSION As Integer = WM_CAP_START + 46
    Public Const WM_CAP_GET_STATUS As Integer = WM_CAP_START + 54
    Public Const WM_CAP_SET_SCROLL As Integer = WM_CAP_START + 55
    Public Const WM_CAP_GRAB_FRAME_NOSTOP As Integer = WM_CAP_START + 61
    Public Const WM_CAP_SET_SEQUENCE_SETUP As Integer = WM_CAP_START + 64
    Public Const WM_CAP_GET_SEQUENCE_SETUP As Integer = WM_CAP_START + 65
    Public Const WM_CAP_SET_MCI_DEVICE As Integer = WM_CAP_START + 66
    Public Const WM_CAP_GET_MCI_DEVICE As Integer = WM_CAP_START + 67
    Public Const WM_CAP_ABORT As Integer = WM_CAP_START + 69
    Public Const WM_CAP_SINGLE_FRAME_OPEN As Integer = WM_CAP_START + 70
    Public Const WM_CAP_SINGLE_FRAME_CLOSE As Integer = WM_CAP_START + 71
    Public Const WM_CAP_SINGLE_FRAME As Integer = WM_CAP_START + 72
    Public Const WM_CAP_PAL_OPEN As Integer = WM_CAP_START + 80
    Public Const WM_CAP_PAL_SAVE As Integer = WM_CAP_START + 81
    Public Const WM_CAP_PAL_PASTE As Integer = WM_CAP_START + 82
    Public Const WM_CAP_PAL_AUTOCREATE As Integer = WM_CAP_START + 83
    Public Const WM_CAP_PAL_MANUALCREATE As Integer = WM_CAP_START + 84
    Public Const WM_CAP_SET_CALLBACK_CAPCONTROL As Integer = WM_CAP_START + 85
    ''' <summary>
    ''' Marks the top of the capture message range: WM_CAP_START + 85.
    ''' </summary>
    Public Const WM_CAP_END As Integer = WM_CAP_SET_CALLBACK_CAPCONTROL

    '标准API的声明 '
    <DllImport("avicap32.dll")> _
    Private Shared Function capCreateCaptureWindowA(ByVal lpszWindowName As Byte(), ByVal dwStyle As Int32, ByVal x As Int32, ByVal y As Int32, ByVal nWidth As Int32, ByVal nHeight As Int32, ByVal hWndParent As IntPtr, ByVal nID As Int32) As IntPtr
    End Function

    <DllImport("avicap32.dll")> _
    Private Shared Function capGetVideoFormat(ByVal hWnd As IntPtr, ByVal psVideoFormat As IntPtr, ByVal wSize As Integer) As Integer
    End Function

    ''' <summary>
    ''' lParam is declared as Long so an unmanaged string pointer can be passed through ToInt64, and
    ''' the Boolean result is what the dialog wrappers hand back.
    ''' </summary>
    <DllImport("User32.dll")> _
    Private Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Long) As Boolean
    End Function

    <DllImport("User32.dll")> _
    Private Shared Function DestroyWindow(ByVal hWnd As IntPtr) As Boolean
    End Function

    '变量声明 '
    Private hWndC As IntPtr
    ''' <summary>
    ''' Guards Start against creating a second capture window, and Stop resets it.
    ''' </summary>
    Private bStat As Boolean = False
    ''' <summary>
    ''' Host control handle and window placement, kept by the constructor until Start uses them.
    ''' </summary>
    Private mControlPtr As IntPtr, mWidth As Integer, mHeight As Integer, mLeft As Integer, mTop As Integer

    '将CAM提升到CAM类方法中的主、原始调用 '
    Public Function capDlgVideoFormat() As Boolean
        ' Shows the driver's dialog, and it relies on Start having set hWndC first.
        Return SendMessage(hWndC, WM_CAP_DLG_VIDEOFORMAT, 0, 0)
    End Function

    Public Function capDlgVideoSource() As Boolean
        Return SendMessage(hWndC, WM_CAP_DLG_VIDEOSOURCE, 0, 0)
    End Function

    Public Function capDlgVideoDisplay() As Boolean
        Return SendMessage(hWndC, WM_CAP_DLG_VIDEODISPLAY, 0, 0)
    End Function

    Public Function capDlgVideoCompression() As Boolean
        Return SendMessage(hWndC, WM_CAP_DLG_VIDEOCOMPRESSION, 0, 0)
    End Function

    '初始化cam类、类变量 '
    Public Sub New(ByVal handle As IntPtr, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer)
        ' Only stores values, so no window or driver exists until Start runs.
        mControlPtr = handle
        mWidth = width
        mHeight = height
        mLeft = left
        mTop = top
    End Sub

    '开始网络摄像头视频抓捕和预览 '
    Public Sub Start()
        ' A repeated Start while running returns early.
        If bStat = True Then Exit Sub
        ' Set before the window is created, so a failed creation still blocks later Start calls
        ' until Stop runs.
        bStat = True 'already running
        ' A 100-byte buffer passed as the window-name argument.
        Dim lpszName(99) As Byte
        ' Child window at (mLeft, mTop) inside the host, sized mWidth by mHeight, with control id
        ' 0.
        hWndC = capCreateCaptureWindowA(lpszName, WS_VISIBLE Or WS_CHILD, mLeft, mTop, mWidth, mHeight, mControlPtr, 0)

        ' The setup messages are sent only when creation returned a non-zero handle.
        If (hWndC.ToInt32 <> 0) Then
            ' A zero lParam clears the video-stream, error and status callbacks, so none are
            ' registered.
            SendMessage(hWndC, WM_CAP_SET_CALLBACK_VIDEOSTREAM, 0, 0)
            SendMessage(hWndC, WM_CAP_SET_CALLBACK_ERROR, 0, 0)
            SendMessage(hWndC, WM_CAP_SET_CALLBACK_STATUS, 0, 0)
            'Connect messages '
            SendMessage(hWndC, WM_CAP_DRIVER_CONNECT, 0, 0)
            ' Scale on stretches the preview image to the window size.
            SendMessage(hWndC, WM_CAP_SET_SCALE, 1, 0)
            ' 66 ms between preview frames gives 1000 / 66, about 15 frames per second.
            SendMessage(hWndC, WM_CAP_SET_PREVIEWRATE, 66, 0)
            SendMessage(hWndC, WM_CAP_SET_OVERLAY, 1, 0)
            ' Overlay and then preview are switched on, and the image starts showing from this
            ' point.
            SendMessage(hWndC, WM_CAP_SET_PREVIEW, 1, 0)
        End If
    End Sub

    '停止视频抓捕和预览 '
    Public Sub [Stop]()
        ' The driver is disconnected while the window still exists, and only then is the window
        ' destroyed.
        SendMessage(hWndC, WM_CAP_DRIVER_DISCONNECT, 0, 0)
        DestroyWindow(hWndC)
        bStat = False 'no longer running 
    End Sub

    '抓取单帧照片，并另存为.BMP文件 '
    Public Sub GrabImage(ByVal path As String)
        ' The path is copied to unmanaged ANSI memory for the message, and the current frame is
        ' saved there as a device-independent bitmap.
        Dim lpwstr As IntPtr = Marshal.StringToHGlobalAnsi(path)
        SendMessage(hWndC, WM_CAP_SAVEDIB, 0, lpwstr.ToInt64)
        ' Freed right after the call, because SendMessage has returned once the file name has been
        ' handed over.
        Marshal.FreeHGlobal(lpwstr)
    End Sub

    '拍摄视频 '
    Public Sub Kinescope(ByVal path As String)
        Dim lpwstr As IntPtr = Marshal.StringToHGlobalAnsi(path)
        ' Sets the capture file name first, and the buffer is freed once the message returns.
        SendMessage(hWndC, WM_CAP_FILE_SET_CAPTURE_FILEA, 0, lpwstr.ToInt64)
        Marshal.FreeHGlobal(lpwstr)
        ' Starts sequence capture into the file set above.
        SendMessage(hWndC, WM_CAP_SEQUENCE, 0, 0)
    End Sub

    '停止拍摄视频 '
    Public Sub StopKinescope()
        ' Ends the sequence capture that Kinescope started.
        SendMessage(hWndC, WM_CAP_STOP, 0, 0)
    End Sub

End Class
