''' <summary>
''' Checks the main form's start-up and its window handling. StartAnew closes the shared main form
''' and builds a new one through the program's own main-form creation, after Average.xml and
''' PowerCorr.xml are deleted, so the load has to recreate those defaults. The window tests then
''' drive the compact ETA window, the about box, the drag by the title strip and the tray menu with
''' events raised on the form thread; the tray test disposes the form, and the next use of MainForm
''' builds a fresh one.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartCreatesForm2AndItsLoadRunsThrough()
        Dim f As Speed.Form2 = StartAnew()
        Run(Sub()
                Assert.True(f.Visible)
                ' The form made at start-up is the same object as the program's default Form2
                ' instance.
                Assert.Equal(Speed.My.MyProject.Forms.Form2, f)
                ' InitAv made Average.xml and its two rows; InitGPS filled the port settings;
                ' InitPowerCorr gave the consumption tables their two rows.
                Assert.True(IO.File.Exists(f.FullPath))
                Assert.Equal(2, f.dsAverage.Tables(0).Rows.Count)
                Assert.Equal("None", f.cbParity.Text)
                Assert.Equal("38400", f.cbBoudRate.Text)
                Assert.True(f.dsPowerCorr.Tables(0).Rows.Count >= 2)
            End Sub)
    End Sub
End Class

''' <summary>The compact ETA window, the about box, the window drag and the tray icon menu.</summary>
Public Class WindowTests
    Private ReadOnly f As Speed.Form2 = MainForm

    <Fact>
    Public Sub CompactEtaWindowAndItsWayBack()
        Run(Sub()
                f.TabControl.SelectedTab = f.tpSpeed_ETA
                Click(f.picActETA_form)
                Dim eta As Speed.ETA_Calc = Speed.My.MyProject.Forms.ETA_Calc
                Assert.True(eta.Visible)
                Assert.False(f.Visible)
                ' Shown at its designed size, in the bottom-right corner.
                Assert.True(eta.Width > 200 AndAlso eta.Height > 300, eta.Size.ToString())
                Dim area As Rectangle = Screen.GetWorkingArea(New Point())
                ' The expected corner is the working area of the screen at (0, 0) less the
                ' window's size.
                Assert.Equal(New Point(area.Width - eta.Width, area.Height - eta.Height), eta.Location)
                Click(eta.picReturn)
                Assert.True(f.Visible)
                Assert.Equal(FormWindowState.Normal, f.WindowState)
                ' The compact window is disposed on return, so the next use of its default
                ' instance gets a new one.
                Assert.True(eta.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutBoxOpensOnOtherButtonAndClosesWithOk()
        ' A right press on the title strip opens the about box modally, so it is posted and the
        ' box is then awaited by its caption.
        Post(Sub() Raise(f.PictureBox3, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)))
        Dim about As Form = WaitForForm("About Speed")
        Run(Sub()
                Assert.Equal("Speed", about.Controls("lblProductName").Text)
                Assert.StartsWith("Version 1.0", about.Controls("lblVersion").Text)
                CType(about.Controls("OKButton"), Button).PerformClick()
            End Sub)
        WaitUntil(Function() Not about.Visible, "the about box did not close")
    End Sub

    <Fact>
    Public Sub TitleStripDragsTheWindow()
        Run(Sub()
                Dim start As Point = f.Location
                Dim press As Point = f.PictureBox3.PointToScreen(New Point(20, 10))
                ' The screen cursor is moved along with each raised mouse event, so both agree on
                ' where the pointer is.
                Cursor.Position = press
                Raise(f.PictureBox3, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 20, 10, 0))
                Assert.Equal(Cursors.SizeAll, f.PictureBox3.Cursor)
                Cursor.Position = New Point(press.X + 30, press.Y + 20)
                Raise(f.PictureBox3, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 50, 30, 0))
                Assert.Equal(New Point(start.X + 30, start.Y + 20), f.Location)
                Raise(f.PictureBox3, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 50, 30, 0))
                ' After the release the window stays where it is.
                Cursor.Position = press
                Raise(f.PictureBox3, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 20, 10, 0))
                Assert.Equal(New Point(start.X + 30, start.Y + 20), f.Location)
                f.Location = start
            End Sub)
    End Sub

    <Fact>
    Public Sub TrayMenuOpensAndExits()
        Run(Sub()
                f.WindowState = FormWindowState.Minimized
                f.Hide()
                f.tsmOpen.PerformClick()
                Assert.True(f.Visible)
                Assert.Equal(FormWindowState.Normal, f.WindowState)
                f.tsmExit.PerformClick()
                ' Exit disposes the shared main form; the next read of MainForm builds a new one.
                Assert.True(f.IsDisposed)
            End Sub)
    End Sub
End Class
