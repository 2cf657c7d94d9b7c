''' <summary>
''' Start form. It measures the screen for the other forms, creates the data files that are
''' missing, reads the language and opens the courses, the stopwatch and the options.
''' </summary>
Public Class Menufrm

    Private Sub Menufrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = Color.FromArgb(56, 167, 239)

        ecranLongueur = Me.ClientSize.Width
        ecranLargeur = Me.ClientSize.Height

        ' creation des fichiers de l'application s'ils n'existent pas
        IO.Directory.CreateDirectory(AppPath)
        If Not IO.File.Exists(AppPath & "appl.opt") Then
            streamWriter1 = IO.File.CreateText(AppPath & "appl.opt")
            streamWriter1.WriteLine("1")
            streamWriter1.Close()
        End If
        If Not IO.File.Exists(AppPath & "parc.dat") Then
            streamWriter1 = IO.File.CreateText(AppPath & "parc.dat")
            streamWriter1.WriteLine("0")
            streamWriter1.Close()
        End If
        If Not IO.File.Exists(AppPath & "tims.dat") Then
            IO.File.CreateText(AppPath & "tims.dat").Close()
        End If

        ' lecture de la langue choisie dans les options
        streamReader1 = New IO.StreamReader(AppPath & "appl.opt")
        language = CInt(streamReader1.ReadLine())
        streamReader1.Close()

        ' Buttons are stacked under the title, each one eighth of the height.
        Label1.Width = ecranLongueur
        For Each bouton As Button In New Button() {Button1, Button2, Button3, Button4}
            bouton.Left = 15
            bouton.Width = ecranLongueur - 30
            bouton.Height = ecranLargeur / 8
        Next
        Button1.Top = ecranLargeur * 0.2
        Button2.Top = Button1.Top + Button1.Height + 5
        Button3.Top = Button2.Top + Button2.Height + 5
        Button4.Top = Button3.Top + Button3.Height + 5

        If language = 1 Then
            Button1.Text = "Parcours"
            Button2.Text = "Chronomètre"
            Button3.Text = "Options"
            Button4.Text = "Quitter"
        ElseIf language = 2 Then
            Button1.Text = "Runs"
            Button2.Text = "Stopwatch"
            Button3.Text = "Options"
            Button4.Text = "Quit"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If MyParcours Is Nothing Then
            MyParcours = New Parcoursfrm
        End If
        MyParcours.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If MyChrono Is Nothing Then
            MyChrono = New Chronofrm
        End If
        MyChrono.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If MyOptions Is Nothing Then
            MyOptions = New Optionsfrm
        End If
        MyOptions.Show()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

End Class
