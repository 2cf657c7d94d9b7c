''' <summary>
''' Screen of the course chosen in Parcoursfrm (parcours, idParcours). Button1 starts a run and then
''' finishes it; each finished run is appended to tims.dat as "id:seconds".
''' </summary>
Public Class SelectParcoursfrm

    ''' <summary>
    ''' Button1 sets this when a run starts and reads it when the run finishes. SelectParcoursTests
    ''' reaches it by reflection under this exact name, so renaming it breaks that test.
    ''' </summary>
    Dim debutRun As Date 'heure de depart de la course

    ''' <summary>
    ''' The sizes come from ecranLongueur and ecranLargeur, which Menufrm_Load fills, so the start
    ''' form must have loaded first. The three buttons stack under the two labels, each one eighth
    ''' of the height.
    ''' </summary>
    Private Sub SelectParcoursfrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = Color.FromArgb(56, 167, 239)

        Label1.Width = ecranLongueur
        Label1.Top = ecranLargeur * 0.1
        Label2.Width = ecranLongueur
        Label2.Top = Label1.Top + Label1.Height + 5
        For Each bouton As Button In New Button() {Button1, Button2, Button3}
            bouton.Left = 15
            bouton.Width = ecranLongueur - 30
            bouton.Height = ecranLargeur / 8
        Next
        Button1.Top = Label2.Top + Label2.Height + 10
        Button2.Top = Button1.Top + Button1.Height + 5
        Button3.Top = Button2.Top + Button2.Height + 5

        ' A language value other than 1 or 2 keeps the designer's texts.
        If language = 1 Then
            Button1.Text = "Départ"
            Button2.Text = "Graphique"
            Button3.Text = "Retour"
        ElseIf language = 2 Then
            Button1.Text = "Start"
            Button2.Text = "Graph"
            Button3.Text = "Back"
        End If
    End Sub

    ''' <summary>
    ''' Shows the chosen course and clears the last run's time.
    ''' </summary>
    Public Sub Affiche()
        Label1.Text = parcours
        ' Only the shown time is cleared. runIsStarted and debutRun stay as they were, so a run in
        ' progress goes on.
        Label2.Text = "00:00:00"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' runIsStarted is not a field of this form, so a run survives hiding this screen. The
        ' tests show the courses screen refusing other courses, edits and deletes while it is
        ' true.
        If runIsStarted Then
            runIsStarted = False
            ' Fix drops the fraction, so 3725.6 elapsed seconds are recorded as 3725.
            Dim secondes As Long = Fix((Now - debutRun).TotalSeconds)

            ' enregistre le temps du parcours
            streamWriter1 = IO.File.AppendText(AppPath & "tims.dat")
            ' Each finished run appends one line, so the file keeps every run of every course in
            ' finishing order. A start without a finish writes nothing.
            streamWriter1.WriteLine(idParcours & ":" & secondes)
            streamWriter1.Close()

            ' The \ operator binds tighter than Mod, so the minutes are (secondes \ 60) Mod 60.
            ' For 3725 this gives 1 hour, 62 Mod 60 = 2 minutes and 5 seconds, shown as 01:02:05.
            ' Hours are not wrapped at 24.
            Label2.Text = Format(secondes \ 3600, "00") + ":" + Format(secondes \ 60 Mod 60, "00") + ":" + Format(secondes Mod 60, "00")
            If language = 1 Then
                Button1.Text = "Départ"
            ElseIf language = 2 Then
                Button1.Text = "Start"
            End If
        Else
            runIsStarted = True
            debutRun = Now
            If language = 1 Then
                Button1.Text = "Arrivée"
            ElseIf language = 2 Then
                Button1.Text = "Finish"
            End If
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Each click builds a new Graphicfrm and replaces the one MyGraphic held, rather than
        ' reusing it as Menufrm does with its forms.
        MyGraphic = New Graphicfrm
        MyGraphic.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The screen is hidden, not closed, so the instance, its Button1 text and a run in
        ' progress are kept for the next time the course is opened.
        Me.Hide()
    End Sub

End Class
