#Region "Custom Controls"
Public Class DratefenGroupBox
    Inherits GroupBox

    Public Sub New()
        MyBase.New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        SetStyle(ControlStyles.EnableNotifyMessage, True)
    End Sub

    Protected Overrides Sub OnNotifyMessage(ByVal m As System.Windows.Forms.Message)
        ' Filter out the WM_ERASEBKGND message
        If m.Msg <> 20 Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub
End Class

Public Class DratefenTabControl
    Inherits TabControl

    Public Sub New()
        MyBase.New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        SetStyle(ControlStyles.EnableNotifyMessage, True)
    End Sub

    Protected Overrides Sub OnNotifyMessage(ByVal m As System.Windows.Forms.Message)
        ' Filter out the WM_ERASEBKGND message
        If m.Msg <> 20 Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub

End Class


Public Class DratefenTabPage
    Inherits TabPage

    Public Sub New()
        MyBase.New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        SetStyle(ControlStyles.EnableNotifyMessage, True)
    End Sub

    Protected Overrides Sub OnNotifyMessage(ByVal m As System.Windows.Forms.Message)
        ' Filter out the WM_ERASEBKGND message
        If m.Msg <> 20 Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub
End Class

Public Class DratefenTrackBar
    Inherits TrackBar

    Public Sub New()
        MyBase.New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        SetStyle(ControlStyles.EnableNotifyMessage, True)
    End Sub

    Protected Overrides Sub OnNotifyMessage(ByVal m As System.Windows.Forms.Message)
        ' Filter out the WM_ERASEBKGND message
        If m.Msg <> 20 Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub

End Class
#End Region
