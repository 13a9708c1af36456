''' <summary>
''' Drives a small movable window that opens at the bottom-right of the working area. Dragging
''' shares state across three handlers: MouseDown records the cursor and sets FormMove, MouseMove
''' shifts the form by each cursor delta, and MouseUp ends the drag. Picture clicks snap the form to
''' screen edges, close it, or bring back Form2.
''' </summary>
Public Class ETA_Calc

    ''' <summary>
    ''' True only between a left-button MouseDown and the next MouseUp; MouseMove does nothing while
    ''' it is False.
    ''' </summary>
    Private FormMove As Boolean = False
    ''' <summary>
    ''' Last cursor position in screen coordinates, so deltas do not depend on where the form sits.
    ''' </summary>
    Private MousePosX, MousePosY As Integer


    Private Sub ETA_Calc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' This places the form in the bottom-right corner of the working area of the screen
        ' containing (0,0), wherever a taskbar takes its edges.
        Me.Location = New Point(System.Windows.Forms.Screen.GetWorkingArea(New Point()).Right - Me.Width, _
            System.Windows.Forms.Screen.GetWorkingArea(New Point()).Bottom - Me.Height)
    End Sub

    Private Sub ETA_Calc_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Left Then

            FormMove = True
            MousePosX = Control.MousePosition.X
            MousePosY = Control.MousePosition.Y
            Me.Cursor = Cursors.SizeAll

        Else
            ' Any button other than left opens AboutBox1 modally and starts no drag.
            AboutBox1.ShowDialog()
        End If

    End Sub

    Private Sub ETA_Calc_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        Dim PosX, PosY As Integer

        If FormMove = False Then Exit Sub

        PosX = Control.MousePosition.X
        PosY = Control.MousePosition.Y

        ' The form moves by the cursor's change since the last event: a form at (100,100) with the
        ' cursor going from (500,300) to (510,295) ends at (110,95). Storing the new position
        ' keeps the next delta relative.
        Me.Location = New Point(Me.Location.X - (MousePosX - PosX), Me.Location.Y - (MousePosY - PosY))
        MousePosX = PosX
        MousePosY = PosY

    End Sub

    Private Sub ETA_Calc_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp

        FormMove = False
        Me.Cursor = Cursors.Default

    End Sub


    Private Sub picLeftRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picLeftRight.Click

        ' Static keeps State across clicks, so clicks alternate between the left edge and the
        ' right edge, whatever the form's current X.
        Static State As Boolean = True
        Dim NewPosition As Point

        NewPosition = New Point(If(State = True, System.Windows.Forms.Screen.GetWorkingArea(New Point()).Left, _
            System.Windows.Forms.Screen.GetWorkingArea(New Point()).Right - Me.Width), Me.Location.Y)

        State = Not State
        Me.Location = NewPosition

    End Sub

    Private Sub picUpDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picUpDown.Click

        Static State As Boolean = True
        Dim NewPosition As Point

        ' Same alternation vertically: the first click goes to the top and the next to the bottom,
        ' with X unchanged.
        NewPosition = New Point(Me.Location.X, If(State = True, System.Windows.Forms.Screen.GetWorkingArea(New Point()).Top, _
          System.Windows.Forms.Screen.GetWorkingArea(New Point()).Bottom - Me.Height))

        State = Not State
        Me.Location = NewPosition

    End Sub

    Private Sub tbSpeedETA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub picExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picExit.Click
        Me.Close()
    End Sub

    Private Sub picReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picReturn.Click
        Form2.Show()
        ' Show alone leaves a minimized Form2 minimized, so its state is set back to Normal.
        Form2.WindowState = Windows.Forms.FormWindowState.Normal
        Me.Close()
    End Sub

    Private Sub CalcETA_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalcETA.DoubleClick
        ' The first double-click sets the Info system color, the next restores Control, and so on.
        Static info As Boolean = False

        If info = True Then
            CalcETA.BackColor = Color.FromName("Control")
        Else
            CalcETA.BackColor = Color.FromName("Info")
        End If

        info = Not info
    End Sub


End Class
