<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Me.cd = New System.Windows.Forms.ColorDialog()
        Me.gbColors = New System.Windows.Forms.GroupBox()
        Me.tb5 = New System.Windows.Forms.Label()
        Me.ll5 = New System.Windows.Forms.Label()
        Me.tb8 = New System.Windows.Forms.Label()
        Me.ll8 = New System.Windows.Forms.Label()
        Me.tb6 = New System.Windows.Forms.Label()
        Me.ll6 = New System.Windows.Forms.Label()
        Me.tb4 = New System.Windows.Forms.Label()
        Me.ll4 = New System.Windows.Forms.Label()
        Me.tb3 = New System.Windows.Forms.Label()
        Me.ll3 = New System.Windows.Forms.Label()
        Me.tb2 = New System.Windows.Forms.Label()
        Me.ll2 = New System.Windows.Forms.Label()
        Me.tb7 = New System.Windows.Forms.Label()
        Me.ll7 = New System.Windows.Forms.Label()
        Me.tb1 = New System.Windows.Forms.Label()
        Me.ll1 = New System.Windows.Forms.Label()
        Me.clChange = New MUCC.CommandLink()
        Me.clRestore = New MUCC.CommandLink()
        Me.pDev = New System.Windows.Forms.Panel()
        Me.lllDev = New System.Windows.Forms.LinkLabel()
        Me.llDev = New System.Windows.Forms.Label()
        Me.pbDev = New System.Windows.Forms.PictureBox()
        Me.gbColors.SuspendLayout()
        Me.pDev.SuspendLayout()
        CType(Me.pbDev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cd
        '
        Me.cd.AnyColor = True
        '
        'gbColors
        '
        Me.gbColors.Controls.Add(Me.tb5)
        Me.gbColors.Controls.Add(Me.ll5)
        Me.gbColors.Controls.Add(Me.tb8)
        Me.gbColors.Controls.Add(Me.ll8)
        Me.gbColors.Controls.Add(Me.tb6)
        Me.gbColors.Controls.Add(Me.ll6)
        Me.gbColors.Controls.Add(Me.tb4)
        Me.gbColors.Controls.Add(Me.ll4)
        Me.gbColors.Controls.Add(Me.tb3)
        Me.gbColors.Controls.Add(Me.ll3)
        Me.gbColors.Controls.Add(Me.tb2)
        Me.gbColors.Controls.Add(Me.ll2)
        Me.gbColors.Controls.Add(Me.tb7)
        Me.gbColors.Controls.Add(Me.ll7)
        Me.gbColors.Controls.Add(Me.tb1)
        Me.gbColors.Controls.Add(Me.ll1)
        Me.gbColors.Location = New System.Drawing.Point(12, 12)
        Me.gbColors.Name = "gbColors"
        Me.gbColors.Size = New System.Drawing.Size(250, 254)
        Me.gbColors.TabIndex = 0
        Me.gbColors.TabStop = False
        Me.gbColors.Text = "Colors"
        '
        'tb5
        '
        Me.tb5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tb5.Location = New System.Drawing.Point(180, 138)
        Me.tb5.Margin = New System.Windows.Forms.Padding(3)
        Me.tb5.Name = "tb5"
        Me.tb5.Size = New System.Drawing.Size(64, 23)
        Me.tb5.TabIndex = 9
        '
        'll5
        '
        Me.ll5.AutoSize = True
        Me.ll5.Location = New System.Drawing.Point(5, 139)
        Me.ll5.Name = "ll5"
        Me.ll5.Size = New System.Drawing.Size(120, 15)
        Me.ll5.TabIndex = 8
        Me.ll5.Text = "Charms Sidebar Tiles:"
        '
        'tb8
        '
        Me.tb8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tb8.Location = New System.Drawing.Point(180, 225)
        Me.tb8.Margin = New System.Windows.Forms.Padding(3)
        Me.tb8.Name = "tb8"
        Me.tb8.Size = New System.Drawing.Size(64, 23)
        Me.tb8.TabIndex = 15
        '
        'll8
        '
        Me.ll8.AutoSize = True
        Me.ll8.Location = New System.Drawing.Point(6, 226)
        Me.ll8.Name = "ll8"
        Me.ll8.Size = New System.Drawing.Size(168, 15)
        Me.ll8.TabIndex = 14
        Me.ll8.Text = "Charms Sidebar Item Selected:"
        '
        'tb6
        '
        Me.tb6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tb6.Location = New System.Drawing.Point(180, 167)
        Me.tb6.Margin = New System.Windows.Forms.Padding(3)
        Me.tb6.Name = "tb6"
        Me.tb6.Size = New System.Drawing.Size(64, 23)
        Me.tb6.TabIndex = 11
        '
        'll6
        '
        Me.ll6.AutoSize = True
        Me.ll6.Location = New System.Drawing.Point(6, 168)
        Me.ll6.Name = "ll6"
        Me.ll6.Size = New System.Drawing.Size(155, 15)
        Me.ll6.TabIndex = 10
        Me.ll6.Text = "Charms Sidebar Item Hover:"
        '
        'tb4
        '
        Me.tb4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tb4.Location = New System.Drawing.Point(180, 109)
        Me.tb4.Margin = New System.Windows.Forms.Padding(3)
        Me.tb4.Name = "tb4"
        Me.tb4.Size = New System.Drawing.Size(64, 23)
        Me.tb4.TabIndex = 7
        '
        'll4
        '
        Me.ll4.AutoSize = True
        Me.ll4.Location = New System.Drawing.Point(6, 110)
        Me.ll4.Name = "ll4"
        Me.ll4.Size = New System.Drawing.Size(93, 15)
        Me.ll4.TabIndex = 6
        Me.ll4.Text = "Charms Sidebar:"
        '
        'tb3
        '
        Me.tb3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tb3.Location = New System.Drawing.Point(180, 80)
        Me.tb3.Margin = New System.Windows.Forms.Padding(3)
        Me.tb3.Name = "tb3"
        Me.tb3.Size = New System.Drawing.Size(64, 23)
        Me.tb3.TabIndex = 5
        '
        'll3
        '
        Me.ll3.AutoSize = True
        Me.ll3.Location = New System.Drawing.Point(6, 81)
        Me.ll3.Name = "ll3"
        Me.ll3.Size = New System.Drawing.Size(128, 15)
        Me.ll3.TabIndex = 4
        Me.ll3.Text = "Start Screen Tiles Font:"
        '
        'tb2
        '
        Me.tb2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tb2.Location = New System.Drawing.Point(180, 51)
        Me.tb2.Margin = New System.Windows.Forms.Padding(3)
        Me.tb2.Name = "tb2"
        Me.tb2.Size = New System.Drawing.Size(64, 23)
        Me.tb2.TabIndex = 3
        '
        'll2
        '
        Me.ll2.AutoSize = True
        Me.ll2.Location = New System.Drawing.Point(6, 52)
        Me.ll2.Name = "ll2"
        Me.ll2.Size = New System.Drawing.Size(101, 15)
        Me.ll2.TabIndex = 2
        Me.ll2.Text = "Start Screen Tiles:"
        '
        'tb7
        '
        Me.tb7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tb7.Location = New System.Drawing.Point(180, 196)
        Me.tb7.Margin = New System.Windows.Forms.Padding(3)
        Me.tb7.Name = "tb7"
        Me.tb7.Size = New System.Drawing.Size(64, 23)
        Me.tb7.TabIndex = 13
        '
        'll7
        '
        Me.ll7.AutoSize = True
        Me.ll7.Location = New System.Drawing.Point(6, 197)
        Me.ll7.Name = "ll7"
        Me.ll7.Size = New System.Drawing.Size(155, 15)
        Me.ll7.TabIndex = 12
        Me.ll7.Text = "Network Charm Item Hover:"
        '
        'tb1
        '
        Me.tb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tb1.Location = New System.Drawing.Point(180, 22)
        Me.tb1.Margin = New System.Windows.Forms.Padding(3)
        Me.tb1.Name = "tb1"
        Me.tb1.Size = New System.Drawing.Size(64, 23)
        Me.tb1.TabIndex = 1
        '
        'll1
        '
        Me.ll1.AutoSize = True
        Me.ll1.Location = New System.Drawing.Point(6, 23)
        Me.ll1.Name = "ll1"
        Me.ll1.Size = New System.Drawing.Size(163, 15)
        Me.ll1.TabIndex = 0
        Me.ll1.Text = "Start Screen && Logon Screen:"
        '
        'clChange
        '
        Me.clChange.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.clChange.Location = New System.Drawing.Point(12, 272)
        Me.clChange.Name = "clChange"
        Me.clChange.Size = New System.Drawing.Size(120, 44)
        Me.clChange.TabIndex = 1
        Me.clChange.Text = "Change All"
        Me.clChange.UseVisualStyleBackColor = True
        '
        'clRestore
        '
        Me.clRestore.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.clRestore.Location = New System.Drawing.Point(142, 272)
        Me.clRestore.Name = "clRestore"
        Me.clRestore.Size = New System.Drawing.Size(120, 44)
        Me.clRestore.TabIndex = 2
        Me.clRestore.Text = "Restore All"
        Me.clRestore.UseVisualStyleBackColor = True
        '
        'pDev
        '
        Me.pDev.Controls.Add(Me.lllDev)
        Me.pDev.Controls.Add(Me.llDev)
        Me.pDev.Controls.Add(Me.pbDev)
        Me.pDev.Location = New System.Drawing.Point(50, 322)
        Me.pDev.Name = "pDev"
        Me.pDev.Size = New System.Drawing.Size(175, 50)
        Me.pDev.TabIndex = 3
        '
        'lllDev
        '
        Me.lllDev.Location = New System.Drawing.Point(50, 25)
        Me.lllDev.Name = "lllDev"
        Me.lllDev.Size = New System.Drawing.Size(125, 25)
        Me.lllDev.TabIndex = 2
        Me.lllDev.TabStop = True
        Me.lllDev.Text = "lantevan.example"
        Me.lllDev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'llDev
        '
        Me.llDev.Font = New System.Drawing.Font("Comic Sans MS", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llDev.Location = New System.Drawing.Point(50, 0)
        Me.llDev.Name = "llDev"
        Me.llDev.Size = New System.Drawing.Size(125, 25)
        Me.llDev.TabIndex = 1
        Me.llDev.Text = "Brinolia Bramevel"
        Me.llDev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbDev
        '
        Me.pbDev.Image = Global.MUCC.My.Resources.Resources.DeveloperIcon
        Me.pbDev.Location = New System.Drawing.Point(0, 0)
        Me.pbDev.Name = "pbDev"
        Me.pbDev.Size = New System.Drawing.Size(50, 50)
        Me.pbDev.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbDev.TabIndex = 12
        Me.pbDev.TabStop = False
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(274, 384)
        Me.Controls.Add(Me.pDev)
        Me.Controls.Add(Me.clChange)
        Me.Controls.Add(Me.clRestore)
        Me.Controls.Add(Me.gbColors)
        Me.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Main"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Metro UI Colors Changer v2"
        Me.TopMost = True
        Me.gbColors.ResumeLayout(False)
        Me.gbColors.PerformLayout()
        Me.pDev.ResumeLayout(False)
        CType(Me.pbDev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cd As System.Windows.Forms.ColorDialog
    Friend WithEvents gbColors As System.Windows.Forms.GroupBox
    Friend WithEvents tb1 As System.Windows.Forms.Label
    Friend WithEvents ll1 As System.Windows.Forms.Label
    Friend WithEvents tb2 As System.Windows.Forms.Label
    Friend WithEvents ll2 As System.Windows.Forms.Label
    Friend WithEvents tb7 As System.Windows.Forms.Label
    Friend WithEvents ll7 As System.Windows.Forms.Label
    Friend WithEvents tb3 As System.Windows.Forms.Label
    Friend WithEvents ll3 As System.Windows.Forms.Label
    Friend WithEvents clChange As MUCC.CommandLink
    Friend WithEvents clRestore As MUCC.CommandLink
    Friend WithEvents tb4 As System.Windows.Forms.Label
    Friend WithEvents ll4 As System.Windows.Forms.Label
    Friend WithEvents tb6 As System.Windows.Forms.Label
    Friend WithEvents ll6 As System.Windows.Forms.Label
    Friend WithEvents tb8 As System.Windows.Forms.Label
    Friend WithEvents ll8 As System.Windows.Forms.Label
    Friend WithEvents pDev As System.Windows.Forms.Panel
    Friend WithEvents lllDev As System.Windows.Forms.LinkLabel
    Friend WithEvents llDev As System.Windows.Forms.Label
    Friend WithEvents pbDev As System.Windows.Forms.PictureBox
    Friend WithEvents tb5 As System.Windows.Forms.Label
    Friend WithEvents ll5 As System.Windows.Forms.Label

End Class
