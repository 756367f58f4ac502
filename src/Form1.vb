''' <summary>
''' Runs a clock window with its own title bar: the title bar panel and its label drag the form,
''' picture boxes act as minimise, close and dropdown buttons with image swaps, and a combo box
''' picks a city whose time is shown. A drag needs MouseDown first, which stores the cursor-to-form
''' offset in mouse_cursor. MouseMove with the left button held then adds that offset to the screen
''' cursor position. One handler refreshes the time labels, both on a new combo selection and on
''' every Timertime tick, by adding a fixed hour count to GMT.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Holds the negated offset from the cursor to the form's top-left, set on MouseDown; it stays
    ''' (0,0) until the first press.
    ''' </summary>
    Dim mouse_cursor As Point

    Public Sub New()
        InitializeComponent()
        ' Both controls can share one MouseDown handler because sender supplies each control's own
        ' Left and Top; MouseMove for the same two controls is wired by the Handles clause
        ' instead.
        AddHandler pnltitlebar.MouseDown, AddressOf pnltitlebar_MouseDown
        AddHandler lblappname.MouseDown, AddressOf pnltitlebar_MouseDown
    End Sub

    ''' <summary>
    ''' Attached in New to both the title bar panel and its label. Keeps the offset from the cursor
    ''' to the form's top-left, so the window does not jump when the drag starts.
    ''' </summary>
    Private Sub pnltitlebar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' lblappname sits at x=3 inside pnltitlebar, which sits at the form's top-left.
        mouse_cursor = New Point(-e.X - sender.Left, -e.Y - sender.Top)
    End Sub

    Private Sub pnltitlebar_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblappname.MouseMove, pnltitlebar.MouseMove
        ' The form moves only while the left button is held, so plain hovering moves nothing.
        If e.Button = Windows.Forms.MouseButtons.Left Then

            ' MousePosition is in screen coordinates, the same space as the form's Location.
            Dim mouse_position As Point = MousePosition

            ' Adding the stored negative offset turns the cursor point into the form's top-left.
            ' Example: a press at e.X=10 on the label (Left=3) stores X=-13, so with the cursor at
            ' screen x=500 the form goes to x=487.
            mouse_position.Offset(mouse_cursor.X, mouse_cursor.Y)

            Location = mouse_position

        End If
    End Sub

    ''' <summary>
    ''' Shared by the menu item and the picminimise picture box.
    ''' </summary>
    Private Sub MinimizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimizeToolStripMenuItem.Click, picminimise.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Show opens About without blocking this form.
        About.Show()
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click, picclose.Click

        'APPLICATION FADE OUT
        Me.Opacity = 0.9
        ' Each step lowers Opacity by 0.1 in turn, so the form is at 0.1 when Close runs.
        Me.Opacity = 0.8
        Me.Opacity = 0.7
        Me.Opacity = 0.6
        Me.Opacity = 0.5
        Me.Opacity = 0.4
        Me.Opacity = 0.3
        Me.Opacity = 0.2
        Me.Opacity = 0.1
        Me.Close()

    End Sub

    Private Sub piciconback1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles piciconback2.Click, piciconback1.Click
        ' Both icon picture boxes open conicon at the cursor's current screen position.
        conicon.Show(MousePosition)

    End Sub

    Private Sub PictureBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        ' Opening the list from code lets PictureBox3 stand in as the combo's arrow button.
        cmbLocations.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Because this also handles every Timertime tick, the shown time keeps advancing while the
    ''' selection stays the same.
    ''' </summary>
    Private Sub cmbLocations_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLocations.SelectedIndexChanged, Timertime.Tick
        ' With no item selected, the text matches no branch below.
        lbllocation.Text = cmbLocations.SelectedItem
        ' Local time is the fallback when the text matches no branch; lblcity and lblcountry then
        ' keep their previous values.
        lbltimeofday.Text = My.Computer.Clock.LocalTime
        'OPTIONS TO CHANGE TIME OF COUNTRY IN RELATION TO GMT
        If lbllocation.Text = "GMT" Then
            ' Each check is a separate If rather than ElseIf, so all are tested, but the item
            ' strings all differ, so at most one matches.
            lblcity.Text = "GMT"
            lblcountry.Text = "United Kingdom"
            ' AddHours(0) leaves GMT unchanged; each offset below is a fixed whole number of
            ' hours, the same all year.
            lbltimeofday.Text = (My.Computer.Clock.GmtTime).AddHours(0)
        End If
        If lbllocation.Text = "LONDON, United Kingdom" Then
            lblcity.Text = "LONDON"
            lblcountry.Text = "United Kingdom"
            lbltimeofday.Text = (My.Computer.Clock.GmtTime).AddHours(0)
        End If
        If lbllocation.Text = "NEW YORK, United States" Then
            lblcity.Text = "NEW YORK"
            lblcountry.Text = "United States"
            ' Example: at 12:00 GMT, NEW YORK gets AddHours(-5) and shows 07:00; the DateTime
            ' becomes text by implicit conversion in the current culture's format.
            lbltimeofday.Text = (My.Computer.Clock.GmtTime).AddHours(-5)
        End If
        If lbllocation.Text = "KYOTO, Japan" Then
            lblcity.Text = "KYOTO"
            lblcountry.Text = "Japan"
            lbltimeofday.Text = (My.Computer.Clock.GmtTime).AddHours(9)
        End If
        If lbllocation.Text = "MOSCOW, Russia" Then
            lblcity.Text = "MOSCOW"
            lblcountry.Text = "Russia"
            lbltimeofday.Text = (My.Computer.Clock.GmtTime).AddHours(4)
        End If
        If lbllocation.Text = "SYDNEY, Australia" Then
            lblcity.Text = "SYDNEY"
            lblcountry.Text = "Australia"
            ' AddHours rolls the date over, so 20:00 GMT shows as 06:00 on the next day for
            ' SYDNEY.
            lbltimeofday.Text = (My.Computer.Clock.GmtTime).AddHours(10)
        End If
        If lbllocation.Text = "VIENNA, Austria" Then
            lblcity.Text = "VIENNA"
            lblcountry.Text = "Austria"
            lbltimeofday.Text = (My.Computer.Clock.GmtTime).AddHours(1)
        End If
        If lbllocation.Text = "BRUSSELS, Belgium" Then
            lblcity.Text = "BRUSSELS"
            lblcountry.Text = "Belgium"
            lbltimeofday.Text = (My.Computer.Clock.GmtTime).AddHours(1)
        End If
        If lbllocation.Text = "BRASILIA, Brazil" Then
            lblcity.Text = "BRASILIA"
            lblcountry.Text = "Brazil"
            lbltimeofday.Text = (My.Computer.Clock.GmtTime).AddHours(-3)
        End If
        If lbllocation.Text = "BEIJING, China" Then
            lblcity.Text = "BEIJING"
            lblcountry.Text = "China"
            lbltimeofday.Text = (My.Computer.Clock.GmtTime).AddHours(8)
        End If
        If lbllocation.Text = "COPENHAGEN, Denmark" Then
            lblcity.Text = "COPENHAGEN"
            lblcountry.Text = "Denmark"
            lbltimeofday.Text = (My.Computer.Clock.GmtTime).AddHours(1)
        End If
        If lbllocation.Text = "CAIRO, Egypt" Then
            lblcity.Text = "CAIRO"
            lblcountry.Text = "Egypt"
            lbltimeofday.Text = (My.Computer.Clock.GmtTime).AddHours(2)
        End If
        If lbllocation.Text = "PARIS, France" Then
            lblcity.Text = "PARIS"
            lblcountry.Text = "France"
            lbltimeofday.Text = (My.Computer.Clock.GmtTime).AddHours(1)
        End If
        If lbllocation.Text = "BERLIN, Germany" Then
            lblcity.Text = "BERLIN"
            lblcountry.Text = "Germany"
            lbltimeofday.Text = (My.Computer.Clock.GmtTime).AddHours(1)
        End If
        If lbllocation.Text = "ATHENS, Greece" Then
            lblcity.Text = "ATHENS"
            lblcountry.Text = "Greece"
            lbltimeofday.Text = (My.Computer.Clock.GmtTime).AddHours(2)
        End If
        If lbllocation.Text = "HONG KONG, Hong Kong" Then
            lblcity.Text = "HONG KONG"
            lblcountry.Text = "Hong Kong"
            lbltimeofday.Text = (My.Computer.Clock.GmtTime).AddHours(8)
        End If
        If lbllocation.Text = "BAGHDAD, Iraq" Then
            lblcity.Text = "BAGHDAD"
            lblcountry.Text = "Iraq"
            lbltimeofday.Text = (My.Computer.Clock.GmtTime).AddHours(3)
        End If
        If lbllocation.Text = "MILAN, Italy" Then
            lblcity.Text = "MILAN"
            lblcountry.Text = "Italy"
            lbltimeofday.Text = (My.Computer.Clock.GmtTime).AddHours(1)
        End If
        If lbllocation.Text = "OSLO, Norway" Then
            lblcity.Text = "OSLO"
            lblcountry.Text = "Norway"
            lbltimeofday.Text = (My.Computer.Clock.GmtTime).AddHours(1)
        End If
        If lbllocation.Text = "LISBON, Portugal" Then
            lblcity.Text = "LISBON"
            lblcountry.Text = "Portugal"
            lbltimeofday.Text = (My.Computer.Clock.GmtTime).AddHours(0)
        End If
        If lbllocation.Text = "CAPE TOWN, South Africa" Then
            lblcity.Text = "CAPE TOWN"
            lblcountry.Text = "South Africa"
            lbltimeofday.Text = (My.Computer.Clock.GmtTime).AddHours(2)
        End If
        If lbllocation.Text = "MADRID, Spain" Then
            lblcity.Text = "MADRID"
            lblcountry.Text = "Spain"
            lbltimeofday.Text = (My.Computer.Clock.GmtTime).AddHours(1)
        End If
    End Sub

    Private Sub PictureBox3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseHover
        ' Hover image while the cursor rests on the dropdown button.
        PictureBox3.Image = My.Resources.combo_box_button_hover
    End Sub

    Private Sub PictureBox3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseLeave
        ' Restores the normal image, which also clears the hover and pressed images.
        PictureBox3.Image = My.Resources.combo_box_button
    End Sub

    Private Sub PictureBox3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseDown
        ' The pressed image stays until MouseLeave puts back the normal one, since no MouseUp
        ' handler here changes it.
        PictureBox3.Image = My.Resources.combo_box_button_pressed
    End Sub

    Private Sub picminimise_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picminimise.MouseDown
        ' Pressed image for the minimise button.
        picminimise.Image = My.Resources.minimise_3
    End Sub

    Private Sub picminimise_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picminimise.MouseMove
        ' Fires on every move over the box, so the first move after a press replaces the pressed
        ' image with the hover one.
        picminimise.Image = My.Resources.minimise_2
    End Sub

    Private Sub picminimise_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picminimise.MouseLeave
        ' Puts back the normal minimise image once the cursor leaves.
        picminimise.Image = My.Resources.minimise
    End Sub

    Private Sub picclose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picclose.MouseDown
        ' Pressed image for the close button.
        picclose.Image = My.Resources.close_3
    End Sub

    Private Sub picclose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picclose.MouseLeave
        picclose.Image = My.Resources.close
    End Sub

    Private Sub picclose_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picclose.MouseMove
        ' Fires on every move over the box, so the first move after a press replaces the pressed
        ' image, as with picminimise.
        picclose.Image = My.Resources.close_2
    End Sub

    Private Sub lblappname_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblappname.MouseLeave
        ' After the cursor leaves the app-name label, the form stays at 0.9, as nothing in this
        ' class raises Opacity again.
        Me.Opacity = 0.9
    End Sub
End Class
