''' <summary>
''' Sizes and places the options screen from the screen dimensions held in module globals and shows
''' its text in the current language. The user can pick a language, which is saved as the first line
''' of appl.opt by way of appl.tmp, or can restore defaults by deleting appl.opt. Either change
''' takes effect only after a restart. PictureBox4 and PictureBox5 both just hide the form.
''' </summary>
Public Class Optionsfrm

    Private Sub Optionsfrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = Color.FromArgb(56, 167, 239)

        PictureBox1.Width = ecranLongueur
        ' The header band takes 20% of the screen height; at 240 pixels that is 48.
        PictureBox1.Height = ecranLargeur * 0.2

        ' Smaller screens use a taller image area with a 12-pixel inset. At 320×240, PictureBox3
        ' is 128×30 at left 172, top 14, and PictureBox4/5 sit 6 pixels inside it.
        If ecranLargeur < 294 Then
            PictureBox3.Width = ecranLongueur / 2.5
            PictureBox3.Height = ecranLargeur / 8
            PictureBox3.Left = ecranLongueur / 2 + 12
            PictureBox3.Top = ecranLargeur * 0.2 / 4 + 2
            PictureBox4.Width = PictureBox3.Width - 12
            PictureBox4.Height = PictureBox3.Height - 6
            PictureBox4.Left = PictureBox3.Left + 6
            PictureBox4.Top = PictureBox3.Top + 3
            PictureBox5.Width = PictureBox3.Width - 12
            PictureBox5.Height = PictureBox3.Height - 6
            PictureBox5.Left = PictureBox3.Left + 6
            PictureBox5.Top = PictureBox3.Top + 3
        Else
            PictureBox3.Width = ecranLongueur / 2.5
            PictureBox3.Height = ecranLargeur / 10
            PictureBox3.Left = 15 + ecranLongueur / 2
            PictureBox3.Top = ecranLargeur * 0.2 / 4
            PictureBox4.Width = ecranLongueur / 2.5 - 12
            PictureBox4.Height = ecranLargeur / 10 - 6
            PictureBox4.Left = 20 + ecranLongueur / 2
            PictureBox4.Top = ecranLargeur * 0.2 / 4 + 3
            PictureBox5.Width = ecranLongueur / 2.5 - 12
            PictureBox5.Height = ecranLargeur / 10 - 6
            PictureBox5.Left = 20 + ecranLongueur / 2
            PictureBox5.Top = ecranLargeur * 0.2 / 4 + 3
        End If

        Label1.Width = ecranLongueur
        Label1.Top = PictureBox1.Height + 1
        Label1.Text = "Options"
        Label1.BackColor = Color.FromArgb(56, 167, 239)

        Button2.Left = 15
        ' Stacks Button2 below the header, title and language label, plus 5 pixels of spacing.
        Button2.Top = PictureBox1.Height + 5 + Label1.Height + Label3.Height

        If language = 1 Then
            Button2.Text = "Rétablir les valeurs par défaut"
            Label3.Text = "Choix de la langue"
        ElseIf language = 2 Then
            ' For English, PictureBox5 takes the place of PictureBox4 at the same position and
            ' size.
            PictureBox4.Enabled = False
            PictureBox4.Visible = False
            PictureBox5.Enabled = True
            PictureBox5.Visible = True
            Button2.Text = "Click to restore defaults values"
            Label3.Text = "Choose your language"
        End If


        Label3.Left = 5
        Label3.Top = PictureBox1.Height + 1 + Label1.Height
        Label3.BackColor = Color.FromArgb(56, 167, 239)

        ComboBox1.Left = Label3.Left + Label3.Width + 5
        ComboBox1.Top = Label3.Top
        ComboBox1.BackColor = Color.FromArgb(56, 167, 239)

    End Sub

    Private Sub PictureBox4_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Me.Hide()
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        Me.Hide()
    End Sub

    Private Sub ComboBox1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedValueChanged
        ' A missing appl.opt (after restore defaults) is opened empty, so line 2 is written back blank.
        streamReader1 = New IO.StreamReader(IO.File.Open(AppPath & "appl.opt", IO.FileMode.OpenOrCreate))
        Dim str As String
        ' The first line (the old language code) is read only to skip it. The second line is kept
        ' and copied through unchanged.
        str = streamReader1.ReadLine()
        str = streamReader1.ReadLine()
        streamWriter1 = New IO.StreamWriter(AppPath & "appl.tmp")
        If ComboBox1.SelectedItem = "Français" Then
            streamWriter1.WriteLine("1")
        ElseIf ComboBox1.SelectedItem = "English" Then
            streamWriter1.WriteLine("2")
        End If
        streamWriter1.WriteLine(str)
        streamReader1.Close()
        streamWriter1.Close()

        ' The original is deleted first. Then exactly two lines are copied from appl.tmp into a
        ' fresh appl.opt.
        IO.File.Delete(AppPath & "appl.opt")

        streamReader1 = New IO.StreamReader(AppPath & "appl.tmp")
        streamWriter1 = IO.File.CreateText(AppPath & "appl.opt")
        str = streamReader1.ReadLine()
        streamWriter1.WriteLine(str)
        str = streamReader1.ReadLine()
        streamWriter1.WriteLine(str)
        streamReader1.Close()
        streamWriter1.Close()
        IO.File.Delete(AppPath & "appl.tmp")
        ' appl.tmp is recreated holding one empty line, so it still exists after the handler ends.
        streamWriter1 = IO.File.CreateText(AppPath & "appl.tmp")
        streamWriter1.WriteLine("")
        streamWriter1.Close()
        ' The global language is not changed here, so the message appears in the language already
        ' in use.
        If language = 1 Then
            MsgBox("Vous devez redémarrer l'application pour que les modifications soient prises en compte.", MsgBoxStyle.Information)
        ElseIf language = 2 Then
            MsgBox("You must restart the application to apply the changes.", MsgBoxStyle.Information)
        End If
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' With appl.opt gone, the next start has no saved options to read. File.Delete does not
        ' throw if the file is already absent.
        IO.File.Delete(AppPath & "appl.opt")
        If language = 1 Then
            MsgBox("Vous devez redémarrer l'application pour que les modifications soient prises en compte.", MsgBoxStyle.Information)
        ElseIf language = 2 Then
            MsgBox("You must restart the application to apply the changes.", MsgBoxStyle.Information)
        End If


    End Sub
   
End Class
