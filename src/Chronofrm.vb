''' <summary>
''' A stopwatch form. On load it sizes and places its picture boxes from ecranLongueur and
''' ecranLargeur, picking one of two sets of proportions by screen height. It shows one of two close
''' buttons according to language. The start/pause, reset and tick handlers share the arrete flag
''' and the hour, minute and second counters. Timer1 adds one second per tick and writes the elapsed
''' time to Label1 as HH:MM:SS.
''' </summary>
Public Class Chronofrm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Dim arrete As Boolean
    ''' <summary>
    ''' Only Timer1_Tick advances these counters, and only Load and the reset handler zero them.
    ''' Load fires once per form instance, so the counts survive hiding and showing the form again.
    ''' </summary>
    Dim hour As Integer
    Dim minute As Integer
    Dim second As Integer

    Private Sub Chronofrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = System.Drawing.Color.FromArgb(&H38, &HA7, &HEF)

        PictureBox1.Width = ecranLongueur
        ' Integer properties take the rounded Double, e.g. ecranLargeur 320 gives a 64-pixel
        ' header.
        PictureBox1.Height = ecranLargeur * 0.2

        ' Short screens make each box an eighth of the height instead of a tenth, and use
        ' different offsets. For example, ecranLargeur 240 gives PictureBox3 a height of 30 and a
        ' Top of 240*0.2/4+2 = 14, while 320 takes the Else branch and gives a height of 32 and a
        ' Top of 16.
        If ecranLargeur < 294 Then
            PictureBox3.Width = ecranLongueur / 2.5
            PictureBox3.Height = ecranLargeur / 8.0
            PictureBox3.Left = ecranLongueur / 2.0 + 12.0
            PictureBox3.Top = ecranLargeur * 0.2 / 4.0 + 2.0

            ' PictureBox4 and PictureBox5 are inset 6 pixels across and 3 down inside the
            ' PictureBox3 frame, stacked on the same spot. Language picks which of the two is
            ' visible.
            PictureBox4.Width = PictureBox3.Width - 12
            PictureBox4.Height = PictureBox3.Height - 6
            PictureBox4.Left = PictureBox3.Left + 6
            PictureBox4.Top = PictureBox3.Top + 3

            PictureBox5.Width = PictureBox3.Width - 12
            PictureBox5.Height = PictureBox3.Height - 6
            PictureBox5.Left = PictureBox3.Left + 6
            PictureBox5.Top = PictureBox3.Top + 3

            PictureBox6.Width = ecranLongueur / 2.5
            PictureBox6.Height = ecranLargeur / 8.0
            ' This centres the box horizontally. For example, ecranLongueur 240 gives a width of
            ' 96 and a Left of 120 - 48 = 72.
            PictureBox6.Left = ecranLongueur / 2.0 - (PictureBox6.Width / 2.0)
            PictureBox6.Top = PictureBox1.Height + 1

            PictureBox7.Width = ecranLongueur / 2.5
            PictureBox7.Height = ecranLargeur / 8.0
            PictureBox7.Left = ecranLongueur / 2.0 - (PictureBox6.Width / 2.0)
            PictureBox7.Top = PictureBox1.Height + 1 + PictureBox6.Height + Label1.Height

            ' PictureBox8 and PictureBox9 sit on exactly the same spot over PictureBox6. The
            ' toggle then swaps their visibility without anything moving. Their width comes from
            ' PictureBox3, which is the same width as PictureBox6.
            PictureBox8.Width = PictureBox3.Width - 12
            PictureBox8.Height = PictureBox3.Height - 6
            PictureBox8.Left = PictureBox6.Left + 6
            PictureBox8.Top = PictureBox6.Top + 3

            PictureBox9.Width = PictureBox3.Width - 12
            PictureBox9.Height = PictureBox3.Height - 6
            PictureBox9.Left = PictureBox6.Left + 6
            PictureBox9.Top = PictureBox6.Top + 3

            ' The reset image sits inside PictureBox7, using the same inset as the toggle images.
            PictureBox10.Width = PictureBox3.Width - 12
            PictureBox10.Height = PictureBox3.Height - 6
            PictureBox10.Left = PictureBox7.Left + 6
            PictureBox10.Top = PictureBox7.Top + 3

        Else
            PictureBox3.Width = ecranLongueur / 2.5
            PictureBox3.Height = ecranLargeur / 10.0
            PictureBox3.Left = 15.0 + ecranLongueur / 2.0
            PictureBox3.Top = ecranLargeur * 0.2 / 4.0

            PictureBox4.Width = ecranLongueur / 2.5 - 12.0
            PictureBox4.Height = ecranLargeur / 10.0 - 6.0
            PictureBox4.Left = 20.0 + ecranLongueur / 2.0
            PictureBox4.Top = ecranLargeur * 0.2 / 4.0 + 3.0

            PictureBox5.Width = ecranLongueur / 2.5 - 12.0
            PictureBox5.Height = ecranLargeur / 10.0 - 6.0
            PictureBox5.Left = 20.0 + ecranLongueur / 2.0
            PictureBox5.Top = ecranLargeur * 0.2 / 4.0 + 3.0

            PictureBox6.Width = ecranLongueur / 2.5
            PictureBox6.Height = ecranLargeur / 10.0
            PictureBox6.Left = ecranLongueur / 2.0 - (PictureBox6.Width / 2.0)
            PictureBox6.Top = PictureBox1.Height + 1

            PictureBox7.Width = ecranLongueur / 2.5
            PictureBox7.Height = ecranLargeur / 10.0
            PictureBox7.Left = ecranLongueur / 2.0 - (PictureBox6.Width / 2.0)
            PictureBox7.Top = PictureBox1.Height + 1 + PictureBox6.Height + Label1.Height

            PictureBox8.Width = ecranLongueur / 2.5 - 12.0
            PictureBox8.Height = ecranLargeur / 10.0 - 6.0
            PictureBox8.Left = 6.0 + ecranLongueur / 2.0 - (PictureBox6.Width / 2.0)
            PictureBox8.Top = PictureBox1.Height + 3

            PictureBox9.Width = ecranLongueur / 2.5 - 12.0
            PictureBox9.Height = ecranLargeur / 10.0 - 6.0
            PictureBox9.Left = 6.0 + ecranLongueur / 2.0 - (PictureBox6.Width / 2.0)
            PictureBox9.Top = PictureBox1.Height + 3

            PictureBox10.Width = ecranLongueur / 2.5 - 12.0
            PictureBox10.Height = ecranLargeur / 10.0 - 6.0
            PictureBox10.Left = 6.0 + ecranLongueur / 2.0 - (PictureBox6.Width / 2.0)
            PictureBox10.Top = PictureBox1.Height + 3 + PictureBox6.Height + Label1.Height

        End If

        Label1.BackColor = System.Drawing.Color.FromArgb(&H38, &HA7, &HEF)
        Label1.Top = PictureBox1.Height + 1 + PictureBox6.Height + 1

        ' Any other language value keeps the visibility set at design time.
        If language = 2 Then
            PictureBox4.Enabled = False
            PictureBox4.Visible = False
            PictureBox5.Enabled = True
            PictureBox5.Visible = True
        End If

        ' The watch starts stopped, and Timer1 is not enabled here, so nothing counts until the
        ' first toggle click. An interval of 1000 ms gives one tick per second.
        arrete = True
        hour = 0
        minute = 0
        second = 0
        Timer1.Interval = 1000

    End Sub

    ''' <summary>
    ''' Hide keeps the instance, its counters and Timer1 alive, so a running watch keeps counting
    ''' while hidden.
    ''' </summary>
    Private Sub PictureBox4_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Me.Hide()
    End Sub

    Private Sub PictureBox5_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Start/pause toggle. arrete True means stopped: PictureBox8 shows and Timer1 is off. False
    ''' means running: PictureBox9 shows instead. Only one of the two is visible at a time.
    ''' </summary>
    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        If arrete Then
            arrete = False
            PictureBox8.Visible = False
            PictureBox9.Visible = True
            ' The first increment comes one full interval after the click.
            Timer1.Enabled = True
        Else
            arrete = True
            PictureBox8.Visible = True
            PictureBox9.Visible = False
            Timer1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Both toggle images route to one handler, so arrete alone decides whether the next click
    ''' starts or pauses.
    ''' </summary>
    Private Sub PictureBox9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        PictureBox8_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Reset leaves Timer1 and arrete alone, so while running the count carries on from 00:00:00 at
    ''' the next tick.
    ''' </summary>
    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Click
        hour = 0
        minute = 0
        second = 0
        Label1.Text = Format(hour, "00") + ":" + Format(minute, "00") + ":" + Format(second, "00")
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Carries run in order within one tick. For example, 00:59:59 becomes second 60, then 0
        ' with minute 60, then 0 with hour 1, giving 01:00:00.
        second = second + 1
        If second = 60 Then
            second = 0
            minute = minute + 1
        End If
        ' Hours never wrap; past 99 they print with three digits.
        If minute = 60 Then
            minute = 0
            hour = hour + 1
        End If
        ' Format with "00" pads each part to two digits, so 5 shows as "05".
        Label1.Text = Format(hour, "00") + ":" + Format(minute, "00") + ":" + Format(second, "00")
    End Sub

End Class
