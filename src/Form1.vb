''' <summary>
''' Shows the current time in a label that Timer1 refreshes, and lets the user choose its font, the
''' window's opacity and whether it stays above other windows from a menu. A left-button drag on the
''' label or picture moves the form: MouseDown records the offset from cursor to form corner, and
''' each MouseMove reapplies it to the cursor position. Moving the cursor over either control also
''' makes the form fully opaque and enables Timer2, which later drops the opacity to 0.7 once.
''' Opacity and TopMost reach My.Settings only in Form1_FormClosing.
''' </summary>
Public Class Form1

    Public Sub New()
        InitializeComponent()
        ' lbltime_MouseDown has no Handles clause, so these two lines are the only way it is wired
        ' to the picture and the label.
        AddHandler PictureBox1.MouseDown, AddressOf lbltime_MouseDown
        AddHandler lbltime.MouseDown, AddressOf lbltime_MouseDown
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' TimeOfDay returns a Date whose date part is the minimum date, so its conversion to text
        ' shows only the time.
        lbltime.Text = TimeOfDay()

    End Sub

    Private Sub GautamiDefaultToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GautamiDefaultToolStripMenuItem1.Click
        Dim font_size As Integer
        ' Font.Size is a Single, and storing it in an Integer rounds to the nearest whole number,
        ' with halves going to the even one: 10.5 becomes 10 and 11.5 becomes 12.
        font_size = lbltime.Font.Size
        ' The rounded number is reused as-is, but now in GraphicsUnit.World, whatever unit the old
        ' font was measured in; the style is reset to Regular.
        lbltime.Font = New Font("Gautami", font_size, FontStyle.Regular, GraphicsUnit.World)
    End Sub

    Private Sub ArialToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArialToolStripMenuItem1.Click
        Dim font_size As Integer
        font_size = lbltime.Font.Size

        ' Same steps as the Gautami item, with only the family name changed.
        lbltime.Font = New Font("Arial", font_size, FontStyle.Regular, GraphicsUnit.World)
    End Sub

    Private Sub TimesNewRomanToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimesNewRomanToolStripMenuItem1.Click
        Dim font_size As Integer
        font_size = lbltime.Font.Size

        lbltime.Font = New Font("Times New Roman", font_size, FontStyle.Regular, GraphicsUnit.World)
    End Sub

    Private Sub VerdanaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerdanaToolStripMenuItem1.Click
        Dim font_size As Integer
        font_size = lbltime.Font.Size

        lbltime.Font = New Font("Verdana", font_size, FontStyle.Regular, GraphicsUnit.World)
    End Sub

    Private Sub MoreFontsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoreFontsToolStripMenuItem.Click
        If FontDialog1.ShowDialog() = DialogResult.OK Then
            ' The dialog's font replaces the label's whole font, including its unit and style;
            ' Cancel leaves the label unchanged.
            lbltime.Font = FontDialog1.Font
        End If
    End Sub

    Private Sub CalendarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalendarToolStripMenuItem.Click
        ' Calendar and About are default form instances, so repeated clicks reuse the same form
        ' rather than creating new ones.
        Calendar.Show()
    End Sub


    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Timer2 ticks 10000 ms after it is enabled and then disables itself, so it fires once.
        ' Form1_FormClosing stores the opacity in force into form1_opacity.
        Opacity = 0.7
        Timer2.Enabled = False
    End Sub


    Private Sub lbltime_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave, lbltime.MouseLeave
        ' Timer1 is enabled here whenever the cursor leaves the label or the picture, so the clock
        ' display keeps updating.
        Timer1.Enabled = True

    End Sub


    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' Form1_FormClosing stores the opacity chosen here into form1_opacity.
        Opacity = 0.1
    End Sub
    ''' <summary>
    ''' The items from ToolStripMenuItem2 to ToolStripMenuItem14 set opacity in steps of 0.1 from
    ''' 0.1 to 1. A chosen level lasts only until the cursor moves over the label or picture,
    ''' because that move sets 1 and Timer2 then sets 0.7.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        Opacity = 0.2
    End Sub
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        Opacity = 0.3
    End Sub
    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        Opacity = 0.4
    End Sub
    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        Opacity = 0.5
    End Sub
    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        Opacity = 0.6
    End Sub
    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click
        Opacity = 0.7
    End Sub
    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        Opacity = 0.8
    End Sub
    Private Sub ToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem13.Click
        Opacity = 0.9
    End Sub
    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click
        Opacity = 1
    End Sub

    Private Sub CloseWidgetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseWidgetToolStripMenuItem.Click
        ' Close raises FormClosing, which copies the current opacity and topmost state into the
        ' settings.
        Me.Close()
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' A Form has no OpacityChanged or TopMostChanged event, so their bindings never write back:
        ' store both here, before the settings are saved on exit.
        My.Settings.form1_opacity = Opacity
        My.Settings.form1_topmost = TopMost
    End Sub

    Private Sub OnlyOnDesktopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlyOnDesktopToolStripMenuItem.Click
        ' Form1_FormClosing stores this choice into form1_topmost, so it is saved as well.
        Me.TopMost = False
    End Sub

    Private Sub OnTopOfAllWindowsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnTopOfAllWindowsToolStripMenuItem.Click
        ' The form then stays above windows that are not topmost.
        Me.TopMost = True
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        About.Show()
    End Sub


    ''' <summary>
    ''' Set on each press and read on every left-button move. It is in screen pixels and is zero or
    ''' negative on both axes when the press lands inside the form.
    ''' </summary>
    Private cursor_offset As Point
    Private Sub lbltime_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' e is relative to the control pressed, so take the press in screen coordinates and keep
        ' the offset from it to the form's corner.
        Dim ps As Point = CType(sender, Control).PointToScreen(e.Location)
        cursor_offset = New Point(Left - ps.X, Top - ps.Y)
    End Sub
    Private Sub lbltime_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove, lbltime.MouseMove
        ' Form1_FormClosing stores the opacity in force into form1_opacity.
        Opacity = 1
        ' Without this the form would stay fully opaque after a hover, since only Timer2 lowers it
        ' again.
        Timer2.Enabled = True
        ' Only a left-button move drags the form. Other moves just restore opacity and enable
        ' Timer2.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim ps As Point = MousePosition
            ' The form's corner is set to the cursor position shifted by cursor_offset, the offset
            ' from cursor to corner. Cursor (500, 300) with
            ' offset (-40, -10) puts the form at (460, 290).
            ps.Offset(cursor_offset.X, cursor_offset.Y)
            ' MousePosition is already in screen coordinates, the same space as Location, so no
            ' conversion is needed.
            Me.Location = ps
        End If
    End Sub

End Class
