Public Class frmScreensaver

    '
    ' Remarks:         This screen saver bounces the company 
    '                   logo off each screen corner in a random manner.
    '
    ' Dependencies:    System.Drawing.Point variables.
    '                   

    Dim bIsActive As Boolean = False
    Dim pntMouseLocation As Point
    Dim intNextImage As Integer = 0
    Dim intImageCount As Integer
    Dim strImageList() As String
    Dim bKillScreenSaver As Boolean

    Public Sub New()
        InitializeComponent()
        ' The form and the logo share one MouseMove handler, so movement over either one is seen.
        AddHandler Me.MouseMove, AddressOf pbLogo_MouseMove
        AddHandler pbLogo.MouseMove, AddressOf pbLogo_MouseMove
    End Sub

    ''' <summary>
    ''' Handles clicks on both the logo and the bare form, since the logo covers only part of the
    ''' screen.
    ''' </summary>
    Private Sub pbLogo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbLogo.Click, _
                                                                                                Me.Click
        ' Terminate the screen saver if a mouse click is detected on the image.
        bKillScreenSaver = True
    End Sub

    Private Sub frmScreenSaver_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Terminate the screen saver if a key is pressed on the screen saver.
        bKillScreenSaver = True
    End Sub

    ''' <summary>
    ''' The animation loop runs inside Load, so this handler returns only after bKillScreenSaver
    ''' becomes True, and then it closes the form.
    ''' </summary>
    Private Sub frmScreenSaver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Reset the screen saver termination flag.
        bKillScreenSaver = False
        bIsActive = True

        ' Hide the mouse cursor.
        Cursor.Hide()

        Dim base As Drawing.Point

        ' force screen height so we can work with it
        Dim nHeight As Short = Me.Size.Height

        ' force screen width so we can work with it
        Dim nWidth As Short = Me.Size.Width

        ' force rotating logo height so we can work with it
        Dim nRLHeight As Short = pbLogo.Size.Height

        ' force rotating logo width so we can work with it
        Dim nRLWidth As Short = pbLogo.Size.Width

        ' Load the sytem random number generator
        Randomize()

        ' set initialize the logo top left coordinate 
        base.X = 1
        ' Start at (1,1), the smallest position the in-bounds test below accepts.
        base.Y = 1

        ' work to loop until the user kills it
        Dim ptPrevious As System.Drawing.Point
        ' Rnd returns a value in [0,1), so the first X step is 3, 4 or 5 pixels and the Y step is
        ' always 1.
        Dim intDeltaX As Short = Int((3 * Rnd()) + 3)
        Dim intDeltaY As Short = Int((1 * Rnd()) + 1)
        ' The flag is checked once per pass, and each pass waits about 3 ms.
        Do Until bKillScreenSaver = True

            ' Set logo to new coords
            pbLogo.Location = base

            ' save previous coords
            ptPrevious = base

            ' Wait a little while; the events let a key, click or mouse move end the loop.
            wait(3)
            Application.DoEvents()

            ' add the incrementers
            base.X = base.X + intDeltaX
            ' The bounds test below uses pbLogo.Location, the position just drawn, not this new
            ' base.
            base.Y = base.Y + intDeltaY

            ' if the new base point and the old are the same 
            ' then pick a random delta value
            If ptPrevious.Equals(base) = True Then
                ' Equal points mean both steps are zero and the logo would freeze, so restart from
                ' (2,2) moving up and left.
                intDeltaX = -1
                intDeltaY = -1
                base.X = 2
                base.Y = 2
            End If

            ' while the new base point is inside the speified
            ' grid area continue the loop for the next pass
            ' in the base screen placement
            If pbLogo.Location.X >= 1 AndAlso _
                pbLogo.Location.Y >= 1 AndAlso _
                pbLogo.Location.X <= nWidth - nRLWidth AndAlso _
                pbLogo.Location.Y <= nHeight - nRLHeight Then

                ' wait then loop back to the above IF
                ' If not, that means I need to generate 
                ' a new set of Deltas

            Else
                ' if on the right edge, then we need to set the x delta neg
                If pbLogo.Location.X > nWidth - (nRLWidth + intDeltaX) Then

                    ' get the new random x delta
                    intDeltaX = -(Int((3 * Rnd()) + 3))

                ElseIf pbLogo.Location.X < 1 Then

                    ' get the new random x delta as positive
                    intDeltaX = Int((3 * Rnd()) + 3)

                Else

                    ' get the new random x delta as positive or negative
                    intDeltaX = -(Int((3 * (Rnd() - 0.5)) + 0))
                    ' Example: Int(3*(Rnd()-0.5)) is -2 to 1, negated 2 to -1, so after the shift
                    ' the step is -3, -2, -1 or 2.
                    If intDeltaX < 0 Then
                        intDeltaX = intDeltaX + 3
                    Else
                        intDeltaX = intDeltaX - 3
                    End If
                    If intDeltaX = 0 Then intDeltaX = intDeltaX + 1
                End If

                ' if at the bottom, the set new delta y neg
                If pbLogo.Location.Y > nHeight - nRLHeight Then

                    ' get the new random y delta
                    intDeltaY = -(Int((1 * Rnd()) + 1))

                ElseIf pbLogo.Location.Y < 1 Then

                    ' get the new random y delta
                    intDeltaY = Int((1 * Rnd()) + 1)

                Else

                    ' get the new random y delta as positive or negative
                    intDeltaY = -(Int((1 * (Rnd() - 0.5)) + 0))
                    ' The negated value is 0 or 1 and never negative, so this branch always sets
                    ' -1.
                    If intDeltaY < 0 Then
                        intDeltaY = 1
                    Else
                        intDeltaY = -1
                    End If
                    If intDeltaY = 0 Then intDeltaY = intDeltaY + 1
                End If
            End If
        Loop

        ' close this screen out, with the cursor shown again
        bIsActive = False
        Cursor.Show()
        Call Me.Close()

    End Sub

    ''' <summary>
    ''' Busy-waits on Environment.TickCount instead of sleeping, holding the calling thread for at
    ''' least ms_to_wait milliseconds.
    ''' </summary>
    Friend Sub wait(ByVal ms_to_wait As Long)
        Dim time_stop As Double
        time_stop = Environment.TickCount + ms_to_wait
        While Environment.TickCount < time_stop
        End While
    End Sub

    ''' <summary>
    ''' The first move only records the mouse position; a move away from it ends the screen saver.
    ''' </summary>
    Private Sub pbLogo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If pntMouseLocation.IsEmpty Then
            pntMouseLocation = Control.MousePosition
        ElseIf Control.MousePosition <> pntMouseLocation Then
            bKillScreenSaver = True
        End If
    End Sub

    ''' <summary>
    ''' Only sets the flag; the Load loop closes the form when it next checks it.
    ''' </summary>
    Public Sub StopScreenSaver()

        bKillScreenSaver = True

    End Sub

    Public Property ScreenSaverActive() As Boolean
        Get
            Return bIsActive
        End Get
        Set(ByVal Value As Boolean)


        End Set
    End Property
End Class
