Imports Microsoft

Public Class Graphicfrm

    Private Sub Graphicfrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Choix de la couleur du fond de la form et compensation de la mesure de la taille de l'écran
        Me.BackColor = Color.FromArgb(56, 167, 239)

        PictureBox1.Width = ecranLongueur
        PictureBox1.Height = ecranLargeur * 0.2

        ' Diminution sur petit écran du logo (pour la lisisbilité des textes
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

            ' Repositionnement du graphique
            Chart1.Width = ecranLongueur - ecranLongueur / 5
            ' With ecranLargeur 240 the chart is 240 - 144 = 96 high.
            Chart1.Height = ecranLargeur - (ecranLargeur * 3 / 5)
            Chart1.Left = (ecranLongueur - Chart1.Width) / 2
            ' Uses the designer heights of Label1 and Label3 and the PictureBox1 height set above,
            ' so PictureBox1 must be sized first.
            Chart1.Top = PictureBox1.Height + Label1.Height + Label3.Height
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

            ' Repositionnement du graphique
            Chart1.Width = ecranLongueur - ecranLongueur / 5
            Chart1.Height = ecranLargeur - (ecranLargeur / 2)
            Chart1.Left = (ecranLongueur - Chart1.Width) / 2
            Chart1.Top = PictureBox1.Height + Label1.Height + Label3.Height
        End If

        ' Repositionnement du titre sur l'écran
        Label1.BackColor = Color.FromArgb(56, 167, 239)
        Label1.Width = ecranLongueur
        Label1.Top = PictureBox1.Height
        ' Repositionnement de la deuxième légende sur l'écran
        Label2.BackColor = Color.FromArgb(56, 167, 239)
        Label2.Top = Chart1.Top + Chart1.Height
        ' Aligns the right edge of Label2 with the right edge of the chart.
        Label2.Left = (Chart1.Width - Label2.Width) + ((ecranLongueur - Chart1.Width) / 2)
        ' Repositionnement de la première légende sur l'écran
        Label3.BackColor = Color.FromArgb(56, 167, 239)
        Label3.Top = PictureBox1.Height + Label1.Height
        Label3.Left = ((ecranLongueur - Chart1.Width) / 2)

        ' lecture du fichier contenant les options de l'application
        streamReader1 = New IO.StreamReader(AppPath & "appl.opt")
        ' The first line of the options file gives the language: 1 French, 2 English. Any other
        ' value leaves the designer texts "Label1" to "Label3".
        language = CInt(streamReader1.ReadLine())
        streamReader1.Close()

        ' choix des textes en fonction de la langue
        If language = 1 Then
            Label1.Text = "Graphique de l'évolution du parcours"
            Label2.Text = "Nombre de parcours"
            Label3.Text = "Temps"
        ElseIf language = 2 Then
            ' PictureBox4 and PictureBox5 are the same close button; English swaps in PictureBox5.
            PictureBox4.Enabled = False
            PictureBox4.Visible = False
            PictureBox5.Enabled = True
            PictureBox5.Visible = True
            Label1.Text = "Graph of the run evolution"
            Label2.Text = "Number of runs"
            Label3.Text = "Time"
        End If

        Dim indice As Integer = 0
        ' Récupère toutes les valeurs dans le fichier correspondant à l'id du parcours entré
        streamReader1 = New IO.StreamReader(AppPath & "tims.dat")
        Dim ligne = streamReader1.ReadLine
        Chart1.ClearAll()
        Dim serie1 As PPCC.Series = New PPCC.Series("Cereal 1", Color.FromArgb(56, 167, 239), PPCC.ChartType.BarChart)
        ' Stops at the end of the file (ReadLine gives Nothing, which equals "" here) or at the
        ' first blank line; later lines are ignored.
        Do While ligne <> ""
            Dim splits As String() = Split(ligne, ":")
            ' Each line is "route id:time"; a non-numeric field makes CInt throw and stops the
            ' load.
            If CInt(splits(0)) = idParcours Then
                indice = indice + 1
                ' The time comes from the second field and the label is the run number, so
                ' matching runs are numbered 1, 2, 3 in file order.
                serie1.AddXY(CInt(splits(1)), CStr(indice))
            End If
            ligne = streamReader1.ReadLine
        Loop
        streamReader1.Close()

        ' Trace le graphique correspondant au parcours entré si il existe
        If indice <> 0 Then
            Chart1.AddSeries(serie1)
            Chart1.Refresh()
        End If

    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Me.Dispose()
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        Me.Dispose()
    End Sub

End Class
