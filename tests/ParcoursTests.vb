''' <summary>
''' The courses screen as the start opens it: list, add, edit and delete on parc.dat and tims.dat.
''' </summary>
Public Class ParcoursTests

    ''' <summary>
    ''' The first line is the course count, then one id:name:distance line per course with trailing
    ''' fields. The 10 and 20 of Bois must survive edits.
    ''' </summary>
    Const Parcs As String = "3" & vbLf & "1:Lac:5000: : :" & vbLf & "2:Bois:3000:10:20:" & vbLf & "3:Parc:1200: : :" & vbLf
    ''' <summary>
    ''' One id:seconds line per run: course 1 has two runs, course 2 has one.
    ''' </summary>
    Const Temps As String = "1:100" & vbLf & "2:200" & vbLf & "1:110" & vbLf

    Private Function Ouvrir() As Parcoursfrm
        Return OuvrirParcours("appl.opt", "1" & vbLf, "parc.dat", Parcs, "tims.dat", Temps)
    End Function

    <Fact>
    Public Sub LaListeMontreNomEtDistance()
        Dim ecran As Parcoursfrm = Ouvrir()

        Assert.True(ecran.Visible)
        ' Each list line is the name, a space-dash-space, then the distance, in file order.
        Assert.Equal(New Object() {"Lac - 5000", "Bois - 3000", "Parc - 1200"}, ecran.ListBox1.Items.Cast(Of Object).ToArray())
    End Sub

    <Fact>
    Public Sub AjouterAjouteUnEnregistrementEtLeCompte()
        Dim ecran As Parcoursfrm = Ouvrir()
        ' The module's timer reads Saisies when Encodingfrm appears, so the answer must be queued
        ' before the click that opens it.
        Saisies.Enqueue(New String() {"Colline", "2500"})

        Clic(ecran.PictureBox10)

        ' Adding raises the count from 3 to 4 and appends id 4 with blank trailing fields, leaving
        ' the other lines untouched.
        Assert.Equal(Parcs.Replace("3" & vbLf & "1:", "4" & vbLf & "1:") & "4:Colline:2500: : :" & vbLf, Lire("parc.dat"))
        Assert.Contains("Colline - 2500", ecran.ListBox1.Items.Cast(Of String))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub AjouterRefuseUnChampVideUneDistanceNonNumeriqueEtUnNomPris()
        Dim ecran As Parcoursfrm = Ouvrir()
        ' Four inputs are each refused: an empty name, an empty distance, a non-numeric distance
        ' and the taken name Lac. The first three get the generic message and the last gets the
        ' duplicate-name one, and parc.dat stays unchanged.
        For Each saisie As String() In New String()() {New String() {"", "100"}, New String() {"Mont", ""}, New String() {"Mont", "loin"}, New String() {"Lac", "100"}}
            Saisies.Enqueue(saisie)
            Clic(ecran.PictureBox10)
        Next

        Assert.Equal(Parcs, Lire("parc.dat"))
        Assert.Equal(New String() {"Problème avec les données introduites.", "Problème avec les données introduites.", "Problème avec les données introduites.",
                                   "Veuillez entrer un autre nom de parcours car celui que vous venez d'introduire existe déjà."}, Messages)
    End Sub

    <Fact>
    Public Sub ApresUneSuppressionLeNouveauParcoursPrendUnIdLibre()
        Dim ecran As Parcoursfrm = Ouvrir()
        Choisir(ecran, "Bois - 3000", ecran.PictureBox13)
        Saisies.Enqueue(New String() {"Colline", "2500"})

        Clic(ecran.PictureBox10)

        ' After Bois (id 2) is deleted, the count is 3 again and the new course gets id 4. Id 3 is
        ' still held by Parc, and the freed 2 is not reused.
        Assert.Equal("3" & vbLf & "1:Lac:5000: : :" & vbLf & "3:Parc:1200: : :" & vbLf & "4:Colline:2500: : :" & vbLf, Lire("parc.dat"))
    End Sub

    <Fact>
    Public Sub ModifierChangeNomEtDistanceEtGardeLeReste()
        Dim ecran As Parcoursfrm = Ouvrir()
        Saisies.Enqueue(New String() {"Lac bleu", "5200"})
        Choisir(ecran, "Lac - 5000", ecran.PictureBox12)
        ' Bois keeps its own name, which must not count as taken, and its 10:20 fields stay after
        ' the distance change.
        Saisies.Enqueue(New String() {"Bois", "3500"})
        Choisir(ecran, "Bois - 3000", ecran.PictureBox12)

        Assert.Equal("3" & vbLf & "1:Lac bleu:5200: : :" & vbLf & "2:Bois:3500:10:20:" & vbLf & "3:Parc:1200: : :" & vbLf, Lire("parc.dat"))
        Assert.Equal(New Object() {"Lac bleu - 5200", "Bois - 3500", "Parc - 1200"}, ecran.ListBox1.Items.Cast(Of Object).ToArray())
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub ModifierRefuseUneDistanceNonNumeriqueEtLeNomDUnAutreParcours()
        Dim ecran As Parcoursfrm = Ouvrir()
        ' Both answers are queued up front and consumed in order, one per Encodingfrm opened on
        ' Parc. The first has a non-numeric distance and the second uses the name of another
        ' course.
        Saisies.Enqueue(New String() {"Parc", "loin"})
        Saisies.Enqueue(New String() {"Lac", "1200"})

        Choisir(ecran, "Parc - 1200", ecran.PictureBox12)
        Choisir(ecran, "Parc - 1200", ecran.PictureBox12)

        Assert.Equal(Parcs, Lire("parc.dat"))
        Assert.Equal(New String() {"Problème avec les données introduites.",
                                   "Veuillez entrer un autre nom de parcours car celui que vous venez d'introduire existe déjà."}, Messages)
    End Sub

    <Fact>
    Public Sub UnNomQuiContientLeSeparateurSOuvreSeModifieEtSeSupprime()
        ' Tour - Lac contains the same space-dash-space the list puts between name and distance,
        ' so its line Tour - Lac - 3000 must still lead back to id 2.
        Dim ecran As Parcoursfrm = OuvrirParcours("appl.opt", "1" & vbLf, "parc.dat", "2" & vbLf & "1:Lac:5000: : :" & vbLf & "2:Tour - Lac:3000: : :" & vbLf, "tims.dat", "1:100" & vbLf)
        Choisir(ecran, "Lac - 5000", ecran.PictureBox11)
        MySelectParcours.Button3.PerformClick()
        Choisir(ecran, "Tour - Lac - 3000", ecran.PictureBox11)
        ' Start then finish at once takes under a second, so the run is recorded as 2:0 for id 2.
        MySelectParcours.Button1.PerformClick()
        MySelectParcours.Button1.PerformClick()
        Assert.Equal("1:100" & vbLf & "2:0" & vbLf, Lire("tims.dat"))

        Saisies.Enqueue(New String() {"Tour - Lac", "3200"})
        Choisir(ecran, "Tour - Lac - 3000", ecran.PictureBox12)
        Assert.Equal("2" & vbLf & "1:Lac:5000: : :" & vbLf & "2:Tour - Lac:3200: : :" & vbLf, Lire("parc.dat"))

        ' Deleting the course drops its line and its 2:0 time and lowers the count, while the time
        ' for Lac stays.
        Choisir(ecran, "Tour - Lac - 3200", ecran.PictureBox13)
        Assert.Equal("1" & vbLf & "1:Lac:5000: : :" & vbLf, Lire("parc.dat"))
        Assert.Equal("1:100" & vbLf, Lire("tims.dat"))
    End Sub

    <Fact>
    Public Sub SupprimerUnParcoursDejaAbsentDuFichierGardeLesAutres()
        Dim ecran As Parcoursfrm = Ouvrir()
        ' parc.dat is rewritten behind the open screen, so Lac is still in the list but no longer
        ' in the file.
        IO.File.WriteAllText(AppPath & "parc.dat", "2" & vbLf & "2:Bois:3000:10:20:" & vbLf & "3:Parc:1200: : :" & vbLf)

        Choisir(ecran, "Lac - 5000", ecran.PictureBox13)

        ' Deleting a course that is absent from the file leaves the other lines and the count of 2
        ' as they are.
        Assert.Equal("2" & vbLf & "2:Bois:3000:10:20:" & vbLf & "3:Parc:1200: : :" & vbLf, Lire("parc.dat"))
    End Sub

    <Fact>
    Public Sub SupprimerEnleveLeParcoursEtSesTemps()
        Dim ecran As Parcoursfrm = Ouvrir()

        ' The confirmation gets OK by default, so both Lac times (1:100 and 1:110) are removed
        ' with it and the count drops to 2.
        Choisir(ecran, "Lac - 5000", ecran.PictureBox13)

        Assert.Equal("2" & vbLf & "2:Bois:3000:10:20:" & vbLf & "3:Parc:1200: : :" & vbLf, Lire("parc.dat"))
        Assert.Equal("2:200" & vbLf, Lire("tims.dat"))
        Assert.Equal(New String() {"Etes-vous sûr?"}, Messages)
    End Sub

    <Fact>
    Public Sub AnnulerLaSuppressionNeChangeRien()
        Dim ecran As Parcoursfrm = Ouvrir()
        ' Answering Cancel to the confirmation must leave both files and the list untouched.
        Reponses.Enqueue(DialogResult.Cancel)

        Choisir(ecran, "Lac - 5000", ecran.PictureBox13)

        Assert.Equal(Parcs, Lire("parc.dat"))
        Assert.Equal(Temps, Lire("tims.dat"))
        Assert.Equal(3, ecran.ListBox1.Items.Count)
    End Sub

End Class
