<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.conicon = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MinimizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.lbltimeofday = New System.Windows.Forms.Label
        Me.lblcity = New System.Windows.Forms.Label
        Me.lblcountry = New System.Windows.Forms.Label
        Me.cmbLocations = New System.Windows.Forms.ComboBox
        Me.Timertime = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbllocation = New System.Windows.Forms.Label
        Me.picleftdock = New System.Windows.Forms.PictureBox
        Me.pickbottomdock = New System.Windows.Forms.PictureBox
        Me.picrightdock = New System.Windows.Forms.PictureBox
        Me.pnltitlebar = New System.Windows.Forms.Panel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.picminimise = New System.Windows.Forms.PictureBox
        Me.picclose = New System.Windows.Forms.PictureBox
        Me.piciconback1 = New System.Windows.Forms.PictureBox
        Me.lblappname = New System.Windows.Forms.Label
        Me.piciconback2 = New System.Windows.Forms.PictureBox
        Me.conicon.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.picleftdock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pickbottomdock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picrightdock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnltitlebar.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picminimise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picclose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.piciconback1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.piciconback2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'conicon
        '
        Me.conicon.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MinimizeToolStripMenuItem, Me.ToolStripMenuItem1, Me.AboutToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.conicon.Name = "conicon"
        Me.conicon.Size = New System.Drawing.Size(125, 76)
        '
        'MinimizeToolStripMenuItem
        '
        Me.MinimizeToolStripMenuItem.Name = "MinimizeToolStripMenuItem"
        Me.MinimizeToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.MinimizeToolStripMenuItem.Text = "Minimize"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(121, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'lbltimeofday
        '
        Me.lbltimeofday.BackColor = System.Drawing.Color.Black
        Me.lbltimeofday.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltimeofday.ForeColor = System.Drawing.Color.Lime
        Me.lbltimeofday.Location = New System.Drawing.Point(18, -36)
        Me.lbltimeofday.Name = "lbltimeofday"
        Me.lbltimeofday.Size = New System.Drawing.Size(166, 84)
        Me.lbltimeofday.TabIndex = 10
        Me.lbltimeofday.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblcity
        '
        Me.lblcity.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcity.Location = New System.Drawing.Point(21, 91)
        Me.lblcity.Name = "lblcity"
        Me.lblcity.Size = New System.Drawing.Size(203, 15)
        Me.lblcity.TabIndex = 11
        Me.lblcity.Text = "GMT"
        Me.lblcity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblcountry
        '
        Me.lblcountry.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcountry.Location = New System.Drawing.Point(21, 107)
        Me.lblcountry.Name = "lblcountry"
        Me.lblcountry.Size = New System.Drawing.Size(203, 15)
        Me.lblcountry.TabIndex = 12
        Me.lblcountry.Text = "United Kingdom"
        Me.lblcountry.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbLocations
        '
        Me.cmbLocations.FormattingEnabled = True
        Me.cmbLocations.Items.AddRange(New Object() {"GMT", "LONDON, United Kingdom", "NEW YORK, United States", "KYOTO, Japan", "MOSCOW, Russia", "SYDNEY, Australia", "VIENNA, Austria", "BRUSSELS, Belgium", "BRASILIA, Brazil", "BEIJING, China", "COPENHAGEN, Denmark", "CAIRO, Egypt", "PARIS, France", "BERLIN, Germany", "ATHENS, Greece", "HONG KONG, Hong Kong", "BAGHDAD, Iraq", "MILAN, Italy", "OSLO, Norway", "LISBON, Portugal", "CAPE TOWN, South Africa", "MADRID, Spain"})
        Me.cmbLocations.Location = New System.Drawing.Point(21, 131)
        Me.cmbLocations.Name = "cmbLocations"
        Me.cmbLocations.Size = New System.Drawing.Size(203, 21)
        Me.cmbLocations.TabIndex = 13
        '
        'Timertime
        '
        Me.Timertime.Enabled = True
        Me.Timertime.Interval = 1000
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.lbltimeofday)
        Me.Panel2.Location = New System.Drawing.Point(21, 43)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(203, 42)
        Me.Panel2.TabIndex = 25
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(201, 131)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(23, 21)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 16
        Me.PictureBox3.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.lbllocation)
        Me.Panel1.Location = New System.Drawing.Point(21, 131)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(181, 21)
        Me.Panel1.TabIndex = 17
        '
        'lbllocation
        '
        Me.lbllocation.AutoSize = True
        Me.lbllocation.BackColor = System.Drawing.Color.Transparent
        Me.lbllocation.Location = New System.Drawing.Point(4, 4)
        Me.lbllocation.Name = "lbllocation"
        Me.lbllocation.Size = New System.Drawing.Size(105, 13)
        Me.lbllocation.TabIndex = 16
        Me.lbllocation.Text = "Choose a Location..."
        '
        'picleftdock
        '
        Me.picleftdock.BackColor = System.Drawing.Color.Black
        Me.picleftdock.Dock = System.Windows.Forms.DockStyle.Left
        Me.picleftdock.Location = New System.Drawing.Point(0, 23)
        Me.picleftdock.Name = "picleftdock"
        Me.picleftdock.Size = New System.Drawing.Size(2, 140)
        Me.picleftdock.TabIndex = 6
        Me.picleftdock.TabStop = False
        '
        'pickbottomdock
        '
        Me.pickbottomdock.BackColor = System.Drawing.Color.Black
        Me.pickbottomdock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pickbottomdock.Location = New System.Drawing.Point(0, 163)
        Me.pickbottomdock.Name = "pickbottomdock"
        Me.pickbottomdock.Size = New System.Drawing.Size(243, 2)
        Me.pickbottomdock.TabIndex = 5
        Me.pickbottomdock.TabStop = False
        '
        'picrightdock
        '
        Me.picrightdock.BackColor = System.Drawing.Color.Black
        Me.picrightdock.Dock = System.Windows.Forms.DockStyle.Right
        Me.picrightdock.Location = New System.Drawing.Point(243, 23)
        Me.picrightdock.Name = "picrightdock"
        Me.picrightdock.Size = New System.Drawing.Size(2, 142)
        Me.picrightdock.TabIndex = 4
        Me.picrightdock.TabStop = False
        '
        'pnltitlebar
        '
        Me.pnltitlebar.BackgroundImage = CType(resources.GetObject("pnltitlebar.BackgroundImage"), System.Drawing.Image)
        Me.pnltitlebar.Controls.Add(Me.PictureBox2)
        Me.pnltitlebar.Controls.Add(Me.PictureBox1)
        Me.pnltitlebar.Controls.Add(Me.picminimise)
        Me.pnltitlebar.Controls.Add(Me.picclose)
        Me.pnltitlebar.Controls.Add(Me.piciconback1)
        Me.pnltitlebar.Controls.Add(Me.lblappname)
        Me.pnltitlebar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnltitlebar.Location = New System.Drawing.Point(0, 0)
        Me.pnltitlebar.Name = "pnltitlebar"
        Me.pnltitlebar.Size = New System.Drawing.Size(245, 23)
        Me.pnltitlebar.TabIndex = 2
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Black
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox2.Location = New System.Drawing.Point(2, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(243, 2)
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(2, 23)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'picminimise
        '
        Me.picminimise.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picminimise.Image = CType(resources.GetObject("picminimise.Image"), System.Drawing.Image)
        Me.picminimise.Location = New System.Drawing.Point(203, 3)
        Me.picminimise.Name = "picminimise"
        Me.picminimise.Size = New System.Drawing.Size(17, 17)
        Me.picminimise.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picminimise.TabIndex = 3
        Me.picminimise.TabStop = False
        '
        'picclose
        '
        Me.picclose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picclose.BackColor = System.Drawing.Color.Transparent
        Me.picclose.Image = CType(resources.GetObject("picclose.Image"), System.Drawing.Image)
        Me.picclose.Location = New System.Drawing.Point(224, 3)
        Me.picclose.Name = "picclose"
        Me.picclose.Size = New System.Drawing.Size(17, 17)
        Me.picclose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picclose.TabIndex = 4
        Me.picclose.TabStop = False
        '
        'piciconback1
        '
        Me.piciconback1.BackColor = System.Drawing.Color.Transparent
        Me.piciconback1.ContextMenuStrip = Me.conicon
        Me.piciconback1.Image = CType(resources.GetObject("piciconback1.Image"), System.Drawing.Image)
        Me.piciconback1.Location = New System.Drawing.Point(-26, -19)
        Me.piciconback1.Name = "piciconback1"
        Me.piciconback1.Size = New System.Drawing.Size(77, 64)
        Me.piciconback1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.piciconback1.TabIndex = 1
        Me.piciconback1.TabStop = False
        '
        'lblappname
        '
        Me.lblappname.BackColor = System.Drawing.Color.Transparent
        Me.lblappname.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblappname.ForeColor = System.Drawing.Color.White
        Me.lblappname.Location = New System.Drawing.Point(3, 0)
        Me.lblappname.Name = "lblappname"
        Me.lblappname.Size = New System.Drawing.Size(849, 23)
        Me.lblappname.TabIndex = 5
        Me.lblappname.Text = "           MiviRel"
        Me.lblappname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'piciconback2
        '
        Me.piciconback2.BackColor = System.Drawing.Color.Transparent
        Me.piciconback2.ContextMenuStrip = Me.conicon
        Me.piciconback2.Image = CType(resources.GetObject("piciconback2.Image"), System.Drawing.Image)
        Me.piciconback2.Location = New System.Drawing.Point(-28, -20)
        Me.piciconback2.Name = "piciconback2"
        Me.piciconback2.Size = New System.Drawing.Size(77, 64)
        Me.piciconback2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.piciconback2.TabIndex = 0
        Me.piciconback2.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(245, 165)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.picleftdock)
        Me.Controls.Add(Me.cmbLocations)
        Me.Controls.Add(Me.pickbottomdock)
        Me.Controls.Add(Me.picrightdock)
        Me.Controls.Add(Me.pnltitlebar)
        Me.Controls.Add(Me.piciconback2)
        Me.Controls.Add(Me.lblcountry)
        Me.Controls.Add(Me.lblcity)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Opacity = 0.9
        Me.Text = "MiviRel"
        Me.conicon.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picleftdock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pickbottomdock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picrightdock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnltitlebar.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picminimise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picclose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.piciconback1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.piciconback2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents piciconback2 As System.Windows.Forms.PictureBox
    Friend WithEvents pnltitlebar As System.Windows.Forms.Panel
    Friend WithEvents piciconback1 As System.Windows.Forms.PictureBox
    Friend WithEvents picminimise As System.Windows.Forms.PictureBox
    Friend WithEvents picclose As System.Windows.Forms.PictureBox
    Friend WithEvents picrightdock As System.Windows.Forms.PictureBox
    Friend WithEvents pickbottomdock As System.Windows.Forms.PictureBox
    Friend WithEvents picleftdock As System.Windows.Forms.PictureBox
    Friend WithEvents lblappname As System.Windows.Forms.Label
    Friend WithEvents conicon As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MinimizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbltimeofday As System.Windows.Forms.Label
    Friend WithEvents lblcity As System.Windows.Forms.Label
    Friend WithEvents lblcountry As System.Windows.Forms.Label
    Friend WithEvents cmbLocations As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbllocation As System.Windows.Forms.Label
    Friend WithEvents Timertime As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
