Imports System.Reflection

''' <summary>
''' The course screen opened from Parcoursfrm: runs, the one-run-at-a-time rule and the graph.
''' </summary>
Public Class SelectParcoursTests

    Const Parcs As String = "3" & vbLf & "1:Lac:5000: : :" & vbLf & "2:Bois:3000:10:20:" & vbLf & "3:Parc:1200: : :" & vbLf

    <Fact>
    Public Sub UneCourseAjouteSonTempsATimsDat()
        Dim ecran As Parcoursfrm = OuvrirParcours("appl.opt", "1" & vbLf, "parc.dat", Parcs, "tims.dat", "1:100" & vbLf)
        ' PictureBox11 opens the selected course on the French screen.
        Choisir(ecran, "Bois - 3000", ecran.PictureBox11)
        Dim course As SelectParcoursfrm = MySelectParcours
        Assert.True(course.Visible)
        Assert.Equal("Bois - 3000", course.Label1.Text)

        course.Button1.PerformClick()
        Assert.True(runIsStarted)
        ' The run began 1 h 2 min 5.6 s ago.
        Dim debut As FieldInfo = GetType(SelectParcoursfrm).GetField("debutRun", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' Moving the start back avoids a real wait. A little real time also passes, but Fix still
        ' truncates the result to 3725, written as 2:3725 and shown as 01:02:05.
        debut.SetValue(course, CDate(debut.GetValue(course)).AddSeconds(-3725.6))
        course.Button1.PerformClick()

        Assert.False(runIsStarted)
        Assert.Equal("1:100" & vbLf & "2:3725" & vbLf, Lire("tims.dat"))
        Assert.Equal("01:02:05", course.Label2.Text)
    End Sub

    <Fact>
    Public Sub PendantUneCourseLesAutresParcoursEtLaModificationSontRefuses()
        Dim ecran As Parcoursfrm = OuvrirParcours("appl.opt", "1" & vbLf, "parc.dat", Parcs, "tims.dat", "")
        Choisir(ecran, "Bois - 3000", ecran.PictureBox11)
        ' The run starts and Back hides the screen, while runIsStarted stays true.
        MySelectParcours.Button1.PerformClick()
        MySelectParcours.Button3.PerformClick()
        Assert.False(MySelectParcours.Visible)

        ' While the run goes on, opening another course, editing Bois and deleting are each
        ' refused with their own message. The delete click reuses the Bois selection.
        Choisir(ecran, "Lac - 5000", ecran.PictureBox11)
        Choisir(ecran, "Bois - 3000", ecran.PictureBox12)
        Clic(ecran.PictureBox13)

        Assert.Equal(New String() {"Vous ne pouvez pas démarrer plus d'un parcours!", "Vous ne pouvez pas modifier le parcours pendant la course!",
                                   "vous ne pouvez pas supprimer le parcours pendant la course!"}, Messages)
        Assert.Equal(Parcs, Lire("parc.dat"))
        ' The refused choice shows the running course's screen again, still on Bois.
        Assert.Equal("Bois - 3000", MySelectParcours.Label1.Text)
        Assert.True(MySelectParcours.Visible)
        Assert.True(runIsStarted)
    End Sub

    <Fact>
    Public Sub LeGraphiqueMontreLesTempsDuSeulParcoursChoisi()
        ' Course 1 has runs of 100, 110 and 90 seconds in file order. The 200 belongs to course 2
        ' and must be left out.
        Dim ecran As Parcoursfrm = OuvrirParcours("appl.opt", "1" & vbLf, "parc.dat", Parcs, "tims.dat", "1:100" & vbLf & "2:200" & vbLf & "1:110" & vbLf & "1:90" & vbLf)
        Choisir(ecran, "Lac - 5000", ecran.PictureBox11)
        MySelectParcours.Button2.PerformClick()

        Assert.True(MyGraphic.Visible)
        Dim series As List(Of PPCC.Series) = MyGraphic.Chart1.SeriesList
        Assert.Equal(1, series.Count)
        Assert.Equal(New Double() {100, 110, 90}, series(0).Values)
        ' The labels are run numbers counted from 1, not times.
        Assert.Equal(New String() {"1", "2", "3"}, series(0).Labels)

        MySelectParcours.Button3.PerformClick()
        Choisir(ecran, "Parc - 1200", ecran.PictureBox11)
        MySelectParcours.Button2.PerformClick()

        ' A course without runs yields no series at all rather than an empty one, and this click
        ' builds a new Graphicfrm.
        Assert.Empty(MyGraphic.Chart1.SeriesList)
    End Sub

End Class
