Module Program

    'Shows a form with one caption bar: [left caption] [right caption] [rtl]
    <STAThread()> _
    Public Sub Main(ByVal args() As String)
        Dim bar As New DI5_CaptionBar.DI5_CaptionBar
        bar.Dock = DockStyle.Top
        If args.Length > 0 Then bar.diprop_CaptionLeft = args(0)
        If args.Length > 1 Then bar.diprop_CaptionRight = args(1)
        If args.Length > 2 AndAlso args(2) = "rtl" Then bar.diprop_RTL = True

        Dim form As New Form
        form.Controls.Add(bar)
        Application.Run(form)
    End Sub

End Module
