Partial Class DI5_CaptionBar
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents panelBottomLine As System.Windows.Forms.Panel
    Friend WithEvents panelCaptions As RTLPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCapLeft As System.Windows.Forms.Label
    Friend WithEvents lblCapRight As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DI5_CaptionBar))
        Me.panelBottomLine = New System.Windows.Forms.Panel
        Me.panelCaptions = New RTLPanel
        Me.lblCapLeft = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblCapRight = New System.Windows.Forms.Label
        Me.panelCaptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelBottomLine
        '
        Me.panelBottomLine.BackColor = System.Drawing.Color.LightGray
        Me.panelBottomLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panelBottomLine.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelBottomLine.Location = New System.Drawing.Point(0, 31)
        Me.panelBottomLine.Name = "panelBottomLine"
        Me.panelBottomLine.Size = New System.Drawing.Size(452, 1)
        Me.panelBottomLine.TabIndex = 3
        '
        'panelCaptions
        '
        Me.panelCaptions.Controls.Add(Me.lblCapRight)
        Me.panelCaptions.Controls.Add(Me.PictureBox1)
        Me.panelCaptions.Controls.Add(Me.lblCapLeft)
        Me.panelCaptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelCaptions.DockPadding.All = 2
        Me.panelCaptions.Location = New System.Drawing.Point(0, 0)
        Me.panelCaptions.Name = "panelCaptions"
        Me.panelCaptions.Size = New System.Drawing.Size(452, 31)
        Me.panelCaptions.TabIndex = 4
        '
        'lblCapLeft
        '
        Me.lblCapLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCapLeft.AutoSize = True
        Me.lblCapLeft.Location = New System.Drawing.Point(36, 4)
        Me.lblCapLeft.Name = "lblCapLeft"
        Me.lblCapLeft.Size = New System.Drawing.Size(104, 16)
        Me.lblCapLeft.TabIndex = 0
        Me.lblCapLeft.Text = "# Page Left Caption"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(7, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(17, 17)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'lblCapRight
        '
        Me.lblCapRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCapRight.AutoSize = True
        Me.lblCapRight.Location = New System.Drawing.Point(328, 4)
        Me.lblCapRight.Name = "lblCapRight"
        Me.lblCapRight.Size = New System.Drawing.Size(112, 16)
        Me.lblCapRight.TabIndex = 2
        Me.lblCapRight.Text = "# Page Right Caption"
        '
        'DI5_CaptionBar
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.panelCaptions)
        Me.Controls.Add(Me.panelBottomLine)
        Me.Name = "DI5_CaptionBar"
        Me.Size = New System.Drawing.Size(452, 32)
        Me.panelCaptions.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
