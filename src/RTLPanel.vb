' Panel that can give its native window a mirrored right-to-left layout. Setting Mirrored raises
' RightToLeftChanged, and CreateParams adds the layout styles when Mirrored is True outside design
' mode.
Option Explicit On 
Option Strict On

Public Class RTLPanel
    Inherits System.Windows.Forms.Panel
    ''' <summary>
    ''' Win32 extended style that mirrors the window's layout so its origin sits at the right edge.
    ''' </summary>
    Private Const WS_EX_LAYOUTRTL As Integer = &H400000
    ''' <summary>
    ''' Win32 extended style that stops child windows from inheriting the mirrored layout.
    ''' </summary>
    Private Const WS_EX_NOINHERITLAYOUT As Integer = &H100000

    Public Sub New()
        MyBase.New()
    End Sub

    Private _RTL As Boolean = False
    <System.ComponentModel.Description("Change to the right-to-left layout."), _
     System.ComponentModel.Localizable(True), _
     System.ComponentModel.Category("Appearance"), _
     System.ComponentModel.DefaultValue(False)> _
    Public Property Mirrored() As Boolean
        Get
            Return _RTL
        End Get
        Set(ByVal Value As Boolean)
            ' The event is raised only when the value actually changes.
            If Me._RTL.Equals(Value) = False Then
                _RTL = Value
                Me.OnRightToLeftChanged(EventArgs.Empty)
            End If
        End Set
    End Property
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams()
            ' The styles are skipped in the designer, so the design surface stays unmirrored.
            If Mirrored AndAlso Not Me.DesignMode Then
                cp.ExStyle = cp.ExStyle Or WS_EX_LAYOUTRTL
                cp.ExStyle = cp.ExStyle Or WS_EX_NOINHERITLAYOUT
            End If
            Return cp
        End Get
    End Property
End Class
