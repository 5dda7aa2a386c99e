''' <summary>
''' Caption bar that pairs an image with left and right caption labels and supports right-to-left
''' display. Setting diprop_RTL to a new value mirrors the image horizontally and passes the flag to
''' the captions panel's Mirrored property. Each caption setter stores the text and then gives its
''' label a fixed Arial font: 10pt bold on the left, 8pt regular on the right. The label's previous
''' font is disposed unless it is the control's own font.
''' </summary>
Public Class DI5_CaptionBar

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private mbRTL As Boolean = False
    Public Property diprop_RTL() As Boolean
        Get
            Return mbRTL
        End Get
        Set(ByVal Value As Boolean)
            ' Flip only on a real change so the image's orientation stays in step with mbRTL;
            ' setting True twice would otherwise flip it back.
            If mbRTL <> Value Then
                PictureBox1.Image.RotateFlip(System.Drawing.RotateFlipType.RotateNoneFlipX)
            End If
            mbRTL = Value

            panelCaptions.Mirrored = mbRTL

        End Set
    End Property

    Public Property diprop_CaptionLeft() As Object
        Get
            Return lblCapLeft.Text
        End Get
        Set(ByVal Value As Object)
            lblCapLeft.Text = CType(Value, String)
            Dim oldFont As Font = lblCapLeft.Font
            lblCapLeft.Font = New Font("Arial", 10, FontStyle.Bold)
            ' A label with no font of its own returns the control's Font, which must not be
            ' disposed here.
            If Not oldFont Is Me.Font Then oldFont.Dispose()
        End Set
    End Property

    Public Property diprop_CaptionRight() As Object
        Get
            Return lblCapRight.Text
        End Get
        Set(ByVal Value As Object)
            lblCapRight.Text = CType(Value, String)
            Dim oldFont As Font = lblCapRight.Font
            lblCapRight.Font = New Font("Arial", 8, FontStyle.Regular)
            If Not oldFont Is Me.Font Then oldFont.Dispose()
        End Set
    End Property
End Class
