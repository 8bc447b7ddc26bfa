''' <summary>
''' A balloon tip pinned to one control: CreateToolTip attaches it to the control's window handle,
''' Show pops it up at a point inside that control, and Destroy takes it down again. With
''' PopupOnDemand the tip shows only through Show, never on hover.
''' </summary>
Public Class CBalloonToolTip

    Public Enum ttStyleEnum
        TTStandard
        TTBalloon
    End Enum

    Public Enum ttIconType
        TTNoIcon
        TTIconInfo
        TTIconWarning
        TTIconError
    End Enum

    Public Style As ttStyleEnum
    Public Icon As ttIconType
    Public Title As String = ""
    Public TipText As String = ""
    Public PopupOnDemand As Boolean

    Private Tip As ToolTip
    Private Owner As Control

    Public Sub CreateToolTip(ByVal hwnd As Integer)
        Destroy()
        Owner = Control.FromHandle(New IntPtr(hwnd))
        Tip = New ToolTip()
        Tip.IsBalloon = (Style = ttStyleEnum.TTBalloon)
        Tip.ToolTipIcon = CType(Icon, ToolTipIcon)
        Tip.ToolTipTitle = Title
        If Not PopupOnDemand Then Tip.SetToolTip(Owner, TipText)
    End Sub

    Public Sub Show(ByVal x As Integer, ByVal y As Integer, ByVal hwnd As Integer)
        If Tip Is Nothing Then CreateToolTip(hwnd)
        Tip.Show(TipText, Owner, x, y)
    End Sub

    Public Sub Destroy()
        If Tip Is Nothing Then Exit Sub
        Tip.Hide(Owner)
        Tip.Dispose()
        Tip = Nothing
    End Sub

End Class
