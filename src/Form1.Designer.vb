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
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CalendarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.OpacityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OnlyOnDesktopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OnTopOfAllWindowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FontsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.GautamiDefaultToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ArialToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TimesNewRomanToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.VerdanaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.MoreFontsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseWidgetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.lbltime = New System.Windows.Forms.Label
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CalendarToolStripMenuItem, Me.ToolStripMenuItem3, Me.OpacityToolStripMenuItem, Me.ViewToolStripMenuItem, Me.FontsToolStripMenuItem1, Me.ToolStripMenuItem5, Me.AboutToolStripMenuItem, Me.CloseWidgetToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(175, 170)
        '
        'CalendarToolStripMenuItem
        '
        Me.CalendarToolStripMenuItem.Name = "CalendarToolStripMenuItem"
        Me.CalendarToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.CalendarToolStripMenuItem.Text = " Show Calendar"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(171, 6)
        '
        'OpacityToolStripMenuItem
        '
        Me.OpacityToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem11, Me.ToolStripMenuItem12, Me.ToolStripMenuItem13, Me.ToolStripMenuItem14})
        Me.OpacityToolStripMenuItem.Name = "OpacityToolStripMenuItem"
        Me.OpacityToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.OpacityToolStripMenuItem.Text = "Opacity"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(114, 22)
        Me.ToolStripMenuItem2.Text = "10%"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(114, 22)
        Me.ToolStripMenuItem6.Text = "20%"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(114, 22)
        Me.ToolStripMenuItem7.Text = "30%"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(114, 22)
        Me.ToolStripMenuItem8.Text = "40%"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(114, 22)
        Me.ToolStripMenuItem9.Text = "50%"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(114, 22)
        Me.ToolStripMenuItem10.Text = "60%"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(114, 22)
        Me.ToolStripMenuItem11.Text = "70%"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(114, 22)
        Me.ToolStripMenuItem12.Text = "80%"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(114, 22)
        Me.ToolStripMenuItem13.Text = "90%"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(114, 22)
        Me.ToolStripMenuItem14.Text = "100%"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OnlyOnDesktopToolStripMenuItem, Me.OnTopOfAllWindowsToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'OnlyOnDesktopToolStripMenuItem
        '
        Me.OnlyOnDesktopToolStripMenuItem.Name = "OnlyOnDesktopToolStripMenuItem"
        Me.OnlyOnDesktopToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.OnlyOnDesktopToolStripMenuItem.Text = "Only on Desktop"
        '
        'OnTopOfAllWindowsToolStripMenuItem
        '
        Me.OnTopOfAllWindowsToolStripMenuItem.Name = "OnTopOfAllWindowsToolStripMenuItem"
        Me.OnTopOfAllWindowsToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.OnTopOfAllWindowsToolStripMenuItem.Text = "On top of all windows"
        '
        'FontsToolStripMenuItem1
        '
        Me.FontsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GautamiDefaultToolStripMenuItem1, Me.ArialToolStripMenuItem1, Me.TimesNewRomanToolStripMenuItem1, Me.VerdanaToolStripMenuItem1, Me.ToolStripMenuItem4, Me.MoreFontsToolStripMenuItem})
        Me.FontsToolStripMenuItem1.Name = "FontsToolStripMenuItem1"
        Me.FontsToolStripMenuItem1.Size = New System.Drawing.Size(174, 22)
        Me.FontsToolStripMenuItem1.Text = "Fonts"
        '
        'GautamiDefaultToolStripMenuItem1
        '
        Me.GautamiDefaultToolStripMenuItem1.Name = "GautamiDefaultToolStripMenuItem1"
        Me.GautamiDefaultToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.GautamiDefaultToolStripMenuItem1.Text = "Gautami (Default)"
        '
        'ArialToolStripMenuItem1
        '
        Me.ArialToolStripMenuItem1.Name = "ArialToolStripMenuItem1"
        Me.ArialToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.ArialToolStripMenuItem1.Text = "Arial"
        '
        'TimesNewRomanToolStripMenuItem1
        '
        Me.TimesNewRomanToolStripMenuItem1.Name = "TimesNewRomanToolStripMenuItem1"
        Me.TimesNewRomanToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.TimesNewRomanToolStripMenuItem1.Text = "Times New Roman"
        '
        'VerdanaToolStripMenuItem1
        '
        Me.VerdanaToolStripMenuItem1.Name = "VerdanaToolStripMenuItem1"
        Me.VerdanaToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.VerdanaToolStripMenuItem1.Text = "Verdana"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(169, 6)
        '
        'MoreFontsToolStripMenuItem
        '
        Me.MoreFontsToolStripMenuItem.Name = "MoreFontsToolStripMenuItem"
        Me.MoreFontsToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.MoreFontsToolStripMenuItem.Text = "More Fonts..."
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(171, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'CloseWidgetToolStripMenuItem
        '
        Me.CloseWidgetToolStripMenuItem.Name = "CloseWidgetToolStripMenuItem"
        Me.CloseWidgetToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.CloseWidgetToolStripMenuItem.Text = "Close ZalbeVia"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.PictureBox1.Location = New System.Drawing.Point(-3, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(197, 50)
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'FontDialog1
        '
        Me.FontDialog1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FontDialog1.MinSize = 20
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 10000
        '
        'lbltime
        '
        Me.lbltime.AutoSize = True
        Me.lbltime.BackColor = System.Drawing.Color.Black
        Me.lbltime.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lbltime.Font = New System.Drawing.Font("Gautami", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltime.ForeColor = System.Drawing.Color.Lime
        Me.lbltime.Location = New System.Drawing.Point(22, 9)
        Me.lbltime.Name = "lbltime"
        Me.lbltime.Size = New System.Drawing.Size(45, 32)
        Me.lbltime.TabIndex = 9
        Me.lbltime.Text = "00"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(193, 47)
        Me.Controls.Add(Me.lbltime)
        Me.Controls.Add(Me.PictureBox1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "form1_location", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataBindings.Add(New System.Windows.Forms.Binding("TopMost", My.MySettings.Default, "form1_topmost", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Opacity", My.MySettings.Default, "form1_opacity", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = My.MySettings.Default.form1_location
        Me.Name = "Form1"
        Me.Opacity = My.MySettings.Default.form1_opacity
        Me.ShowInTaskbar = False
        Me.Text = "ZalbeVia Version 1.0"
        Me.TopMost = My.MySettings.Default.form1_topmost
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lbltime As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FontsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GautamiDefaultToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArialToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimesNewRomanToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerdanaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MoreFontsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseWidgetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents CalendarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents OpacityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnlyOnDesktopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnTopOfAllWindowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
