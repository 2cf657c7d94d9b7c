''' <summary>
''' The start form: data files, language and the screens its buttons open.
''' </summary>
Public Class DemarrageTests

    <Fact>
    Public Sub LeDemarrageCreeLesFichiersParDefaut()
        ' Demarrer with no files deletes the data folder and leaves it absent, so Menufrm_Load
        ' alone must create the folder and the three files with their defaults.
        Dim menu As Menufrm = Demarrer()

        Assert.Equal("1" & vbLf, Lire("appl.opt"))
        Assert.Equal("0" & vbLf, Lire("parc.dat"))
        Assert.Equal("", Lire("tims.dat"))
        ' ecranLongueur takes the client width and ecranLargeur the client height, so these
        ' asserts pin the start form's client area at 240 by 268.
        Assert.Equal(240, ecranLongueur)
        Assert.Equal(268, ecranLargeur)
        Assert.Equal(New String() {"Parcours", "Chronomètre", "Options", "Quitter"}, {menu.Button1.Text, menu.Button2.Text, menu.Button3.Text, menu.Button4.Text})
    End Sub

    <Fact>
    Public Sub ChaqueBoutonOuvreSonEcranEtLeDernierQuitte()
        Dim menu As Menufrm = Demarrer()

        menu.Button1.PerformClick()
        menu.Button2.PerformClick()
        menu.Button3.PerformClick()
        Assert.True(MyParcours.Visible)
        Assert.True(MyChrono.Visible)
        Assert.True(MyOptions.Visible)

        ' The form is hidden, not disposed, so MyParcours stays set and the button shows the same
        ' instance again instead of building a new one.
        MyParcours.Hide()
        Dim parcours As Parcoursfrm = MyParcours
        menu.Button1.PerformClick()
        Assert.Same(parcours, MyParcours)
        Assert.True(parcours.Visible)

        menu.Button4.PerformClick()
        ' Close on a form shown without a dialog disposes it.
        Assert.True(menu.IsDisposed)
    End Sub

    <Fact>
    Public Sub EnAnglaisChaqueEcranEstEnAnglaisEtLesFichiersSontGardes()
        ' Existing files are only read at start, never overwritten, as the next two asserts check.
        ' The first line of parc.dat is the course count.
        Dim menu As Menufrm = Demarrer("appl.opt", "2" & vbLf, "parc.dat", "1" & vbLf & "1:Lac:5000: : :" & vbLf, "tims.dat", "1:100" & vbLf)
        Assert.Equal(New String() {"Runs", "Stopwatch", "Options", "Quit"}, {menu.Button1.Text, menu.Button2.Text, menu.Button3.Text, menu.Button4.Text})
        Assert.Equal("1" & vbLf & "1:Lac:5000: : :" & vbLf, Lire("parc.dat"))
        Assert.Equal("1:100" & vbLf, Lire("tims.dat"))

        menu.Button1.PerformClick()
        Dim ecran As Parcoursfrm = MyParcours
        Assert.Equal("Runs - Distance", ecran.Label1.Text)
        ' In English another set of images is shown. PictureBox14 adds a course where the French
        ' screen uses PictureBox10, and PictureBox15 opens one where the French screen uses
        ' PictureBox11.
        Assert.True(ecran.PictureBox14.Visible)
        Assert.False(ecran.PictureBox10.Visible)
        ' An empty name and distance are queued so that Encodingfrm refuses them with the English
        ' message.
        Saisies.Enqueue(New String() {"", ""})
        Clic(ecran.PictureBox14)
        Assert.Equal("Run name", MyEncoding.Label2.Text)
        Assert.Equal(New String() {"Problem with the introduced data."}, Messages)

        Choisir(ecran, "Lac - 5000", ecran.PictureBox15)
        Assert.Equal(New String() {"Start", "Graph", "Back"}, {MySelectParcours.Button1.Text, MySelectParcours.Button2.Text, MySelectParcours.Button3.Text})
        MySelectParcours.Button2.PerformClick()
        Assert.Equal("Graph of the run evolution", MyGraphic.Label1.Text)
        Assert.True(MyGraphic.PictureBox5.Visible)

        menu.Button2.PerformClick()
        ' The stopwatch likewise shows PictureBox5 and hides PictureBox4 in English.
        Assert.True(MyChrono.PictureBox5.Visible)
        Assert.False(MyChrono.PictureBox4.Visible)
        menu.Button3.PerformClick()
        Assert.Equal("Click to restore defaults values", MyOptions.Button2.Text)
    End Sub

End Class
