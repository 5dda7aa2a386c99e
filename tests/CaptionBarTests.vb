''' <summary>
''' Exercises the caption bar and its RTLPanel with xUnit facts: default content and layout once the
''' bar is shown on a form, the font each caption label gets, how the RTL property mirrors the icon
''' image and caption panel, and how RTLPanel.Mirrored raises events and changes the window's
''' extended style. Child controls are reached by name through Part, so renaming a control inside
''' the bar breaks these tests.
''' </summary>
Public Class CaptionBarTests

    ''' <summary>
    ''' Searches all nested children and returns the first control with that name; an unknown name
    ''' throws because the result array is empty.
    ''' </summary>
    Private Shared Function Part(bar As Control, name As String) As Control
        Return bar.Controls.Find(name, True)(0)
    End Function

    <Fact>
    Public Sub ShownBarHasIconCaptionsAndBottomLine()
        Using form As New Form()
            Dim bar As New DI5_CaptionBar.DI5_CaptionBar() With {.Dock = DockStyle.Top}
            form.Controls.Add(bar)
            ' Showing the form lays the bar out, so visibility and bounds are checked in their
            ' shown state.
            form.Show()
            Dim icon = DirectCast(Part(bar, "PictureBox1"), PictureBox)
            Assert.Equal(New Size(17, 17), icon.Image.Size)
            Assert.True(icon.Visible)
            Assert.Equal("# Page Left Caption", bar.diprop_CaptionLeft)
            Assert.Equal("# Page Right Caption", bar.diprop_CaptionRight)
            Assert.True(Part(bar, "lblCapRight").Visible)
            Dim line = Part(bar, "panelBottomLine")
            Assert.True(line.Visible)
            ' A bottom equal to the client height means the line sits on the bar's lower edge.
            Assert.Equal(bar.ClientSize.Height, line.Bottom)
        End Using
    End Sub

    <Fact>
    Public Sub LeftCaptionIsSetInArial10Bold()
        Dim bar As New DI5_CaptionBar.DI5_CaptionBar()
        bar.diprop_CaptionLeft = "Orders"
        Assert.Equal("Orders", bar.diprop_CaptionLeft)
        Dim font = Part(bar, "lblCapLeft").Font
        Assert.Equal("Arial", font.OriginalFontName)
        Assert.Equal(10.0F, font.Size)
        Assert.Equal(FontStyle.Bold, font.Style)
    End Sub

    <Fact>
    Public Sub RightCaptionIsSetInArial8Regular()
        Dim bar As New DI5_CaptionBar.DI5_CaptionBar()
        bar.diprop_CaptionRight = "Page 2"
        Assert.Equal("Page 2", bar.diprop_CaptionRight)
        Dim font = Part(bar, "lblCapRight").Font
        Assert.Equal("Arial", font.OriginalFontName)
        Assert.Equal(8.0F, font.Size)
        Assert.Equal(FontStyle.Regular, font.Style)
    End Sub

    <Fact>
    Public Sub RtlMirrorsIconAndCaptions()
        Dim bar As New DI5_CaptionBar.DI5_CaptionBar()
        Dim image As New Bitmap(17, 17)
        image.SetPixel(0, 0, Color.Red)
        DirectCast(Part(bar, "PictureBox1"), PictureBox).Image = image
        Dim panel = DirectCast(Part(bar, "panelCaptions"), RTLPanel)

        bar.diprop_RTL = False
        Assert.False(bar.diprop_RTL)
        Assert.False(panel.Mirrored)
        Assert.Equal(Color.Red.ToArgb(), image.GetPixel(0, 0).ToArgb())

        bar.diprop_RTL = True
        Assert.True(bar.diprop_RTL)
        Assert.True(panel.Mirrored)
        ' Assigning True a second time must not flip the image again; one horizontal flip of a
        ' 17-pixel-wide image moves x=0 to x=16 and leaves x=0 transparent.
        bar.diprop_RTL = True
        Assert.Equal(Color.Red.ToArgb(), image.GetPixel(16, 0).ToArgb())
        Assert.Equal(0, image.GetPixel(0, 0).ToArgb())

        bar.diprop_RTL = False
        Assert.False(panel.Mirrored)
        Assert.Equal(Color.Red.ToArgb(), image.GetPixel(0, 0).ToArgb())
    End Sub

    <Fact>
    Public Sub MirroredRaisesRightToLeftChangedOnlyOnChange()
        Dim panel As New RTLPanel()
        Dim raised = 0
        ' Counts each RightToLeftChanged raise, so repeated assignments of an unchanged value can
        ' be told apart from real changes.
        AddHandler panel.RightToLeftChanged, Sub() raised += 1
        panel.Mirrored = True
        Assert.Equal(1, raised)
        panel.Mirrored = True
        Assert.Equal(1, raised)
        panel.Mirrored = False
        Assert.Equal(2, raised)
    End Sub

    <Fact>
    Public Sub MirroredPanelCreatesRtlLayoutWindow()
        Const LayoutFlags As Integer = &H400000 Or &H100000
        Dim panel As New RTLPanel()
        ' CreateParams is not public, so it is read through reflection; each read rebuilds the
        ' parameters, which lets the second read show the effect of Mirrored.
        Dim createParams = GetType(Control).GetProperty("CreateParams", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Assert.Equal(0, DirectCast(createParams.GetValue(panel), CreateParams).ExStyle And LayoutFlags)
        panel.Mirrored = True
        Assert.Equal(LayoutFlags, DirectCast(createParams.GetValue(panel), CreateParams).ExStyle And LayoutFlags)
    End Sub
End Class
