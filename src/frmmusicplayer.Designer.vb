<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmmusicplayer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmmusicplayer))
        Me.cmdplay = New System.Windows.Forms.Button()
        Me.cmdstop = New System.Windows.Forms.Button()
        Me.cmdback = New System.Windows.Forms.Button()
        Me.cmdnext = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.lstvisible = New System.Windows.Forms.ListBox()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.txttitel = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cmdpause = New System.Windows.Forms.Button()
        Me.hsbtime = New System.Windows.Forms.TrackBar()
        Me.lblcurrenttime = New System.Windows.Forms.Label()
        Me.lblmaxtime = New System.Windows.Forms.Label()
        Me.cmddelete = New System.Windows.Forms.Button()
        Me.hsbvol = New System.Windows.Forms.HScrollBar()
        Me.lblvol = New System.Windows.Forms.Label()
        Me.hsbbalance = New System.Windows.Forms.HScrollBar()
        Me.lblbalance = New System.Windows.Forms.Label()
        Me.cmdclear = New System.Windows.Forms.Button()
        Me.cmdclose = New System.Windows.Forms.Button()
        Me.lbltitel = New System.Windows.Forms.Label()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        CType(Me.hsbtime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdplay
        '
        Me.cmdplay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdplay.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdplay.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdplay.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.cmdplay.ForeColor = System.Drawing.Color.White
        Me.cmdplay.Location = New System.Drawing.Point(1624, 154)
        Me.cmdplay.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.cmdplay.Name = "cmdplay"
        Me.cmdplay.Size = New System.Drawing.Size(94, 30)
        Me.cmdplay.TabIndex = 1
        Me.cmdplay.Text = "Play" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.cmdplay.UseVisualStyleBackColor = False
        '
        'cmdstop
        '
        Me.cmdstop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdstop.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdstop.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdstop.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.cmdstop.ForeColor = System.Drawing.Color.White
        Me.cmdstop.Location = New System.Drawing.Point(1624, 233)
        Me.cmdstop.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.cmdstop.Name = "cmdstop"
        Me.cmdstop.Size = New System.Drawing.Size(94, 30)
        Me.cmdstop.TabIndex = 5
        Me.cmdstop.Text = "Stop"
        Me.cmdstop.UseVisualStyleBackColor = False
        '
        'cmdback
        '
        Me.cmdback.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdback.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdback.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdback.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.cmdback.ForeColor = System.Drawing.Color.White
        Me.cmdback.Location = New System.Drawing.Point(1455, 158)
        Me.cmdback.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.cmdback.Name = "cmdback"
        Me.cmdback.Size = New System.Drawing.Size(136, 50)
        Me.cmdback.TabIndex = 4
        Me.cmdback.Text = "│<<"
        Me.cmdback.UseVisualStyleBackColor = False
        '
        'cmdnext
        '
        Me.cmdnext.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdnext.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdnext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdnext.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.cmdnext.ForeColor = System.Drawing.Color.White
        Me.cmdnext.Location = New System.Drawing.Point(1756, 158)
        Me.cmdnext.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.cmdnext.Name = "cmdnext"
        Me.cmdnext.Size = New System.Drawing.Size(136, 50)
        Me.cmdnext.TabIndex = 3
        Me.cmdnext.Text = ">>│"
        Me.cmdnext.UseVisualStyleBackColor = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(2098, 987)
        Me.ListBox1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(44, 4)
        Me.ListBox1.TabIndex = 5
        Me.ListBox1.Visible = False
        '
        'lstvisible
        '
        Me.lstvisible.BackColor = System.Drawing.SystemColors.Control
        Me.lstvisible.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.lstvisible.FormattingEnabled = True
        Me.lstvisible.ItemHeight = 15
        Me.lstvisible.Location = New System.Drawing.Point(80, 138)
        Me.lstvisible.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.lstvisible.Name = "lstvisible"
        Me.lstvisible.Size = New System.Drawing.Size(420, 754)
        Me.lstvisible.TabIndex = 11
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdAdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdAdd.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.cmdAdd.ForeColor = System.Drawing.Color.White
        Me.cmdAdd.Location = New System.Drawing.Point(507, 90)
        Me.cmdAdd.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(94, 30)
        Me.cmdAdd.TabIndex = 6
        Me.cmdAdd.Text = "Add Music"
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'txttitel
        '
        Me.txttitel.BackColor = System.Drawing.SystemColors.Control
        Me.txttitel.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txttitel.Location = New System.Drawing.Point(80, 91)
        Me.txttitel.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.txttitel.Name = "txttitel"
        Me.txttitel.Size = New System.Drawing.Size(420, 23)
        Me.txttitel.TabIndex = 10
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "Musik-Datein | *.mp3;*.m4a;*.aif"
        Me.OpenFileDialog1.Multiselect = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'cmdpause
        '
        Me.cmdpause.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdpause.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdpause.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdpause.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.cmdpause.ForeColor = System.Drawing.Color.White
        Me.cmdpause.Location = New System.Drawing.Point(1624, 193)
        Me.cmdpause.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.cmdpause.Name = "cmdpause"
        Me.cmdpause.Size = New System.Drawing.Size(94, 30)
        Me.cmdpause.TabIndex = 2
        Me.cmdpause.Text = "Pause"
        Me.cmdpause.UseVisualStyleBackColor = False
        '
        'hsbtime
        '
        Me.hsbtime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.hsbtime.Location = New System.Drawing.Point(1455, 14)
        Me.hsbtime.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.hsbtime.Name = "hsbtime"
        Me.hsbtime.Size = New System.Drawing.Size(437, 45)
        Me.hsbtime.TabIndex = 17
        '
        'lblcurrenttime
        '
        Me.lblcurrenttime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblcurrenttime.AutoSize = True
        Me.lblcurrenttime.BackColor = System.Drawing.Color.Transparent
        Me.lblcurrenttime.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.lblcurrenttime.Location = New System.Drawing.Point(1453, 102)
        Me.lblcurrenttime.Name = "lblcurrenttime"
        Me.lblcurrenttime.Size = New System.Drawing.Size(39, 15)
        Me.lblcurrenttime.TabIndex = 15
        Me.lblcurrenttime.Text = "Label1"
        '
        'lblmaxtime
        '
        Me.lblmaxtime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblmaxtime.AutoSize = True
        Me.lblmaxtime.BackColor = System.Drawing.Color.Transparent
        Me.lblmaxtime.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.lblmaxtime.Location = New System.Drawing.Point(1845, 96)
        Me.lblmaxtime.Name = "lblmaxtime"
        Me.lblmaxtime.Size = New System.Drawing.Size(41, 15)
        Me.lblmaxtime.TabIndex = 16
        Me.lblmaxtime.Text = "Label2"
        '
        'cmddelete
        '
        Me.cmddelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmddelete.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmddelete.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.cmddelete.ForeColor = System.Drawing.Color.White
        Me.cmddelete.Location = New System.Drawing.Point(609, 90)
        Me.cmddelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmddelete.Name = "cmddelete"
        Me.cmddelete.Size = New System.Drawing.Size(94, 30)
        Me.cmddelete.TabIndex = 7
        Me.cmddelete.Text = "Delete"
        Me.cmddelete.UseVisualStyleBackColor = False
        '
        'hsbvol
        '
        Me.hsbvol.LargeChange = 1
        Me.hsbvol.Location = New System.Drawing.Point(75, 965)
        Me.hsbvol.Name = "hsbvol"
        Me.hsbvol.Size = New System.Drawing.Size(427, 33)
        Me.hsbvol.TabIndex = 12
        Me.hsbvol.Value = 50
        '
        'lblvol
        '
        Me.lblvol.AutoSize = True
        Me.lblvol.BackColor = System.Drawing.Color.Transparent
        Me.lblvol.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.lblvol.Location = New System.Drawing.Point(77, 935)
        Me.lblvol.Name = "lblvol"
        Me.lblvol.Size = New System.Drawing.Size(60, 15)
        Me.lblvol.TabIndex = 19
        Me.lblvol.Text = "Volume 50"
        '
        'hsbbalance
        '
        Me.hsbbalance.LargeChange = 1
        Me.hsbbalance.Location = New System.Drawing.Point(558, 965)
        Me.hsbbalance.Minimum = -100
        Me.hsbbalance.Name = "hsbbalance"
        Me.hsbbalance.Size = New System.Drawing.Size(427, 33)
        Me.hsbbalance.TabIndex = 13
        '
        'lblbalance
        '
        Me.lblbalance.AutoSize = True
        Me.lblbalance.BackColor = System.Drawing.Color.Transparent
        Me.lblbalance.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.lblbalance.Location = New System.Drawing.Point(554, 935)
        Me.lblbalance.Name = "lblbalance"
        Me.lblbalance.Size = New System.Drawing.Size(105, 15)
        Me.lblbalance.TabIndex = 22
        Me.lblbalance.Text = "Balance Left/Right"
        '
        'cmdclear
        '
        Me.cmdclear.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdclear.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdclear.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.cmdclear.ForeColor = System.Drawing.Color.White
        Me.cmdclear.Location = New System.Drawing.Point(710, 90)
        Me.cmdclear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdclear.Name = "cmdclear"
        Me.cmdclear.Size = New System.Drawing.Size(94, 30)
        Me.cmdclear.TabIndex = 8
        Me.cmdclear.Text = "Clear Playlist"
        Me.cmdclear.UseVisualStyleBackColor = False
        '
        'cmdclose
        '
        Me.cmdclose.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdclose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdclose.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.cmdclose.ForeColor = System.Drawing.Color.White
        Me.cmdclose.Location = New System.Drawing.Point(812, 91)
        Me.cmdclose.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.cmdclose.Name = "cmdclose"
        Me.cmdclose.Size = New System.Drawing.Size(94, 30)
        Me.cmdclose.TabIndex = 9
        Me.cmdclose.Text = "Close"
        Me.cmdclose.UseVisualStyleBackColor = False
        '
        'lbltitel
        '
        Me.lbltitel.AutoSize = True
        Me.lbltitel.BackColor = System.Drawing.Color.Transparent
        Me.lbltitel.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.lbltitel.Location = New System.Drawing.Point(14, 96)
        Me.lbltitel.Name = "lbltitel"
        Me.lbltitel.Size = New System.Drawing.Size(37, 15)
        Me.lbltitel.TabIndex = 14
        Me.lbltitel.Text = "Titel :"
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(1788, 710)
        Me.AxWindowsMediaPlayer1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(24, 17)
        Me.AxWindowsMediaPlayer1.TabIndex = 0
        Me.AxWindowsMediaPlayer1.Visible = False
        '
        'frmmusicplayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.WindowsApplication2.My.Resources.Resources._1468832_1_
        Me.ClientSize = New System.Drawing.Size(1904, 1041)
        Me.Controls.Add(Me.lbltitel)
        Me.Controls.Add(Me.cmdclose)
        Me.Controls.Add(Me.cmdclear)
        Me.Controls.Add(Me.lblbalance)
        Me.Controls.Add(Me.hsbbalance)
        Me.Controls.Add(Me.hsbvol)
        Me.Controls.Add(Me.lblvol)
        Me.Controls.Add(Me.cmddelete)
        Me.Controls.Add(Me.lblmaxtime)
        Me.Controls.Add(Me.lblcurrenttime)
        Me.Controls.Add(Me.hsbtime)
        Me.Controls.Add(Me.cmdpause)
        Me.Controls.Add(Me.txttitel)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.lstvisible)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.cmdnext)
        Me.Controls.Add(Me.cmdback)
        Me.Controls.Add(Me.cmdstop)
        Me.Controls.Add(Me.cmdplay)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "frmmusicplayer"
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.hsbtime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmddelete As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents hsbvol As System.Windows.Forms.HScrollBar
    Friend WithEvents lblvol As System.Windows.Forms.Label
    Friend WithEvents hsbbalance As System.Windows.Forms.HScrollBar
    Friend WithEvents lblbalance As System.Windows.Forms.Label
    Friend WithEvents cmdclear As System.Windows.Forms.Button
    Friend WithEvents cmdclose As System.Windows.Forms.Button
    Friend WithEvents lbltitel As System.Windows.Forms.Label
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents cmdplay As System.Windows.Forms.Button
    Friend WithEvents cmdstop As System.Windows.Forms.Button
    Friend WithEvents cmdback As System.Windows.Forms.Button
    Friend WithEvents cmdnext As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents lstvisible As System.Windows.Forms.ListBox
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents txttitel As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cmdpause As System.Windows.Forms.Button
    Friend WithEvents hsbtime As System.Windows.Forms.TrackBar
    Friend WithEvents lblcurrenttime As System.Windows.Forms.Label
    Friend WithEvents lblmaxtime As System.Windows.Forms.Label

End Class
