''' <summary>
''' Wraps a raw window handle as an IWin32Window, so Windows Forms APIs expecting that interface can
''' receive it.
''' </summary>
Public NotInheritable Class WindowHandleWrapper
    Implements System.Windows.Forms.IWin32Window
    Private windowHandleValue As IntPtr
    ''' <summary>
    ''' The handle is stored unchecked; zero is accepted and returned unchanged.
    ''' </summary>
    Public Sub New(ByVal windowHandle As IntPtr)
        windowHandleValue = windowHandle
    End Sub

    Public ReadOnly Property Handle() As System.IntPtr Implements System.Windows.Forms.IWin32Window.Handle
        Get
            Return windowHandleValue
        End Get
    End Property
End Class
