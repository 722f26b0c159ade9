' The widget's clock, drag, menu and settings, run through Form1 as My.Application starts it.
' The tests share one thread (xunit runs the tests of a class one after another), as the
' program's forms do.
Public Class Form1Tests

    ' Runs the program through My.Application; whileShown gets Form1 once it is shown and must
    ' close it, or the program would not end.
    Private Shared Sub RunProgram(ByVal whileShown As Action(Of Form1))
        Dim onIdle As EventHandler = Nothing
        onIdle = Sub()
                     ' Idle fires every time the message queue empties, so the handler removes
                     ' itself first and then runs whileShown only once.
                     RemoveHandler Application.Idle, onIdle
                     ' Single throws unless exactly one Form1 is open, so a second Form1 or none
                     ' at all fails the test here.
                     Dim f As Form1 = Application.OpenForms.OfType(Of Form1)().Single()
                     Try
                         whileShown(f)
                     Finally
                         ' Closing Form1 is what lets My.Application.Run return. The IsDisposed
                         ' check skips forms that whileShown has already closed.
                         If Not f.IsDisposed Then f.Close()
                     End Try
                 End Sub
        AddHandler Application.Idle, onIdle
        ' Run blocks in the message loop until Form1 closes. Idle first fires inside that loop,
        ' after startup has shown the form.
        ZalbeVia.My.Application.Run(New String() {})
    End Sub

    Private Shared Function ShowForm1() As Form1
        Dim f As New Form1
        f.Show()
        ' Pumps pending messages so the form finishes showing before the test reads it. The caller
        ' owns the form and disposes it through Using.
        Application.DoEvents()
        Return f
    End Function

    ' Raises a framework event the way the framework does, through its protected On... method.
    Private Shared Sub Raise(ByVal target As Object, ByVal onEvent As String, ByVal e As EventArgs)
        ' BindingFlags.NonPublic lets GetMethod find the protected On... method. If the name is
        ' misspelled, GetMethod returns Nothing and the Invoke call throws.
        target.GetType().GetMethod(onEvent, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {e})
    End Sub

    <Fact>
    Public Sub Start_ShowsTheBlackWidgetWithTheSavedLocationOpacityAndTopMost()
        ' Settings are set before Run and are not saved here, so Form1 must read them from memory
        ' at startup.
        ZalbeVia.My.Settings.form1_location = New Point(120, 80)
        ZalbeVia.My.Settings.form1_opacity = 0.6
        ZalbeVia.My.Settings.form1_topmost = True
        Dim location As Point, opacity As Double, topMost, visible As Boolean
        Dim border As FormBorderStyle, back, fore As Color
        RunProgram(Sub(f)
                       location = f.Location : opacity = f.Opacity : topMost = f.TopMost
                       visible = f.Visible : border = f.FormBorderStyle
                       back = f.PictureBox1.BackColor : fore = f.lbltime.ForeColor
                   End Sub)
        Assert.True(visible)
        Assert.Equal(New Point(120, 80), location)
        ' Compares to two decimal places so any rounding inside Opacity does not fail the check.
        Assert.Equal(0.6, opacity, 2)
        Assert.True(topMost)
        Assert.Equal(FormBorderStyle.None, border)
        Assert.Equal(Color.Black, back)
        Assert.Equal(Color.Lime, fore)
    End Sub

    <Fact>
    Public Sub Clock_ShowsTheTimeOfDayWithoutTheDate()
        Using f = ShowForm1()
            Assert.True(f.Timer1.Enabled)
            Assert.Equal(1000, f.Timer1.Interval)
            ' Calls the tick handler directly instead of waiting a real second.
            Raise(f.Timer1, "OnTick", EventArgs.Empty)
            Assert.DoesNotContain(CStr(Today.Year), f.lbltime.Text)
            ' CDate on a time-only string gives the date part Date.MinValue.Date. That proves the
            ' label holds no date, and the next check proves the time is within 2 seconds of now.
            Dim shown As Date = CDate(f.lbltime.Text)
            Assert.Equal(Date.MinValue.Date, shown.Date)
            Assert.InRange((Now.TimeOfDay - shown.TimeOfDay).TotalSeconds, 0, 2)
        End Using
    End Sub

    <Theory>
    <InlineData("lbltime")>
    <InlineData("PictureBox1")>
    Public Sub Drag_PressAndMoveCarriesTheWidgetWithTheCursor(ByVal controlName As String)
        Using f = ShowForm1()
            f.Location = New Point(100, 100)
            Dim pressed As Control = f.Controls(controlName)
            ' With the form at (100,100), the press happens 30 right and 20 down from the form's
            ' corner, in screen coordinates.
            Cursor.Position = New Point(130, 120)
            Application.DoEvents()
            Dim at As Point = pressed.PointToClient(Cursor.Position)
            Raise(pressed, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, at.X, at.Y, 0))
            Cursor.Position = New Point(180, 150)
            Application.DoEvents()
            ' The move arguments repeat the press point, so only Cursor.Position shows the move.
            ' The cursor moved by (50,30), so the form goes from (100,100) to (150,130), and the
            ' setting must match.
            Raise(pressed, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, at.X, at.Y, 0))
            Assert.Equal(New Point(150, 130), f.Location)
            Assert.Equal(New Point(150, 130), ZalbeVia.My.Settings.form1_location)
        End Using
    End Sub

    <Fact>
    Public Sub Dimming_Timer2DimsOnceAndAMouseMoveBringsFullOpacityBack()
        Using f = ShowForm1()
            Assert.Equal(10000, f.Timer2.Interval)
            ' One Timer2 tick must dim the form to 0.7 and stop the timer. A later mouse move over
            ' lbltime restores full opacity and restarts the dimming timer.
            Raise(f.Timer2, "OnTick", EventArgs.Empty)
            Assert.Equal(0.7, f.Opacity, 2)
            Assert.False(f.Timer2.Enabled)
            Raise(f.lbltime, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
            Assert.Equal(1.0, f.Opacity, 2)
            Assert.True(f.Timer2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub OpacityMenu_EachItemSetsItsTenth()
        Using f = ShowForm1()
            Dim items = f.OpacityToolStripMenuItem.DropDownItems
            ' Menu order matters: item i must give (i+1)/10, so index 0 gives 0.1 and index 9
            ' gives 1.0.
            For i = 0 To 9
                items(i).PerformClick()
                Assert.Equal((i + 1) / 10, f.Opacity, 2)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ViewMenu_SetsTopMost()
        Using f = ShowForm1()
            f.TopMost = True
            f.OnlyOnDesktopToolStripMenuItem.PerformClick()
            Assert.False(f.TopMost)
            f.OnTopOfAllWindowsToolStripMenuItem.PerformClick()
            Assert.True(f.TopMost)
        End Using
    End Sub

    <Fact>
    Public Sub FontsMenu_KeepsTheSizeAsAnIntegerInWorldUnitsAndMoreFontsAppliesOnlyOnOK()
        Using f = ShowForm1()
            For Each item In {f.GautamiDefaultToolStripMenuItem1, f.ArialToolStripMenuItem1, f.TimesNewRomanToolStripMenuItem1, f.VerdanaToolStripMenuItem1}
                ' Each item starts from a 20.25-point Arial font. The checks then require the size
                ' cut to 20 and the unit changed to World.
                f.lbltime.Font = New Font("Arial", 20.25F)
                item.PerformClick()
                Assert.Equal(20.0F, f.lbltime.Font.Size)
                Assert.Equal(GraphicsUnit.World, f.lbltime.Font.Unit)
            Next
            f.FontDialog1.Font = New Font("Verdana", 30.0F)
            Dim before As Font = f.lbltime.Font
            ' Cancel is tried first, so Assert.Same can check that the very same Font object
            ' stays. Then OK must install FontDialog1's Font object itself.
            For Each ok In {False, True}
                Dim pressButton As EventHandler = Nothing
                ' PerformClick below blocks inside the dialog's modal loop. This Idle handler runs
                ' there and presses OK or Cancel on the last open form, which ends the dialog.
                pressButton = Sub()
                                  RemoveHandler Application.Idle, pressButton
                                  Dim dialog As Form = Application.OpenForms.Cast(Of Form)().Last()
                                  If ok Then dialog.AcceptButton.PerformClick() Else dialog.CancelButton.PerformClick()
                              End Sub
                AddHandler Application.Idle, pressButton
                f.MoreFontsToolStripMenuItem.PerformClick()
                Assert.Same(If(ok, f.FontDialog1.Font, before), f.lbltime.Font)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ShowCalendar_OpensTheCalendar()
        Using f = ShowForm1()
            f.CalendarToolStripMenuItem.PerformClick()
            ' Single also proves the click opened exactly one Calendar. Closing it afterwards
            ' keeps it from leaking into later tests.
            Dim shown = Application.OpenForms.OfType(Of Calendar)().Single()
            Assert.True(shown.Visible)
            Assert.IsType(Of MonthCalendar)(shown.Controls(0))
            shown.Close()
        End Using
    End Sub

    <Fact>
    Public Sub About_OpensTheAboutWindow()
        Using f = ShowForm1()
            f.AboutToolStripMenuItem.PerformClick()
            Dim shown = Application.OpenForms.OfType(Of About)().Single()
            Assert.True(shown.Visible)
            Assert.Equal("ZalbeVia Version 1.0", shown.lblname.Text)
            shown.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Close_EndsTheProgramAndSavesTheSettings()
        ZalbeVia.My.Settings.form1_location = New Point(0, 0)
        ZalbeVia.My.Settings.form1_opacity = 1
        ZalbeVia.My.Settings.form1_topmost = True
        ' Saving a known baseline first means the Reload below can only show (210,70), 0.3 and
        ' False if closing the widget saved them.
        ZalbeVia.My.Settings.Save()
        Dim closed As Form1 = Nothing
        RunProgram(Sub(f)
                       closed = f
                       f.Location = New Point(210, 70)
                       ' Along with the two clicks after it, this must leave the widget at opacity
                       ' 0.3 and not topmost before the close.
                       f.ToolStripMenuItem7.PerformClick()
                       f.OnlyOnDesktopToolStripMenuItem.PerformClick()
                       f.CloseWidgetToolStripMenuItem.PerformClick()
                   End Sub)
        ' A disposed form and a return from RunProgram show that closing the widget ended the
        ' program.
        Assert.True(closed.IsDisposed)
        ' Reload replaces the in-memory values with the saved ones.
        ZalbeVia.My.Settings.Reload()
        Assert.Equal(New Point(210, 70), ZalbeVia.My.Settings.form1_location)
        Assert.Equal(0.3, ZalbeVia.My.Settings.form1_opacity, 2)
        Assert.False(ZalbeVia.My.Settings.form1_topmost)
    End Sub

End Class
