Imports System.Reflection

''' <summary>
''' The stopwatch and the options screens as the start opens them.
''' </summary>
Public Class ChronoOptionsTests

    <Fact>
    Public Sub LeChronometreCompteSArreteEtRevientAZero()
        Demarrer().Button2.PerformClick()
        Dim chrono As Chronofrm = MyChrono
        ' Timer.OnTick is the protected method that raises Tick. Calling it by reflection advances
        ' the stopwatch one tick per call without waiting for real time.
        Dim tic As MethodInfo = GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance)

        ' Clic raises OnClick by reflection because a PictureBox has no PerformClick. Here
        ' PictureBox8 starts, PictureBox9 stops and PictureBox10 resets.
        Clic(chrono.PictureBox8)
        Assert.True(chrono.Timer1.Enabled)
        Assert.False(chrono.PictureBox8.Visible)
        Assert.True(chrono.PictureBox9.Visible)
        ' 3661 ticks read as 01:01:01 only if each tick counts one second: 3600 + 60 + 1.
        For i As Integer = 1 To 3661
            tic.Invoke(chrono.Timer1, New Object() {EventArgs.Empty})
        Next
        Assert.Equal("01:01:01", chrono.Label1.Text)

        Clic(chrono.PictureBox9)
        Assert.False(chrono.Timer1.Enabled)
        Assert.True(chrono.PictureBox8.Visible)
        Assert.False(chrono.PictureBox9.Visible)

        Clic(chrono.PictureBox10)
        Assert.Equal("00:00:00", chrono.Label1.Text)
    End Sub

    <Fact>
    Public Sub LaLangueChoisieRecritLaLigneUnEtVautAuRedemarrage()
        ' The second line "x" checks that choosing a language rewrites only the first line of
        ' appl.opt and keeps the rest.
        Demarrer("appl.opt", "1" & vbLf & "x" & vbLf, "parc.dat", "0" & vbLf, "tims.dat", "").Button3.PerformClick()

        ' Setting SelectedItem alone saves the choice. The restart notice is in French because the
        ' language read at start was 1.
        MyOptions.ComboBox1.SelectedItem = "English"

        Assert.Equal("2" & vbLf & "x" & vbLf, Lire("appl.opt"))
        Assert.Equal(New String() {"Vous devez redémarrer l'application pour que les modifications soient prises en compte."}, Messages)
        ' The new language applies only after a restart, because Menufrm reads appl.opt in its
        ' Load.
        Assert.Equal("Runs", Redemarrer().Button1.Text)

        Redemarrer().Button3.PerformClick()
        MyOptions.ComboBox1.SelectedItem = "Français"
        Assert.Equal("1" & vbLf & "x" & vbLf, Lire("appl.opt"))
    End Sub

    <Fact>
    Public Sub RetablirLesValeursParDefautRameneLeFrancais()
        Demarrer("appl.opt", "2" & vbLf, "parc.dat", "0" & vbLf, "tims.dat", "").Button3.PerformClick()

        ' Button2 restores the defaults by deleting appl.opt. The next start recreates it with 1,
        ' which is French.
        MyOptions.Button2.PerformClick()

        Assert.False(IO.File.Exists(AppPath & "appl.opt"))
        Assert.Equal(New String() {"You must restart the application to apply the changes."}, Messages)
        Assert.Equal("Parcours", Redemarrer().Button1.Text)
        Assert.Equal("1" & vbLf, Lire("appl.opt"))
    End Sub

    <Fact>
    Public Sub ApresRetablirLaLangueChoisieEstEnregistree()
        Demarrer("appl.opt", "1" & vbLf, "parc.dat", "0" & vbLf, "tims.dat", "").Button3.PerformClick()
        MyOptions.Button2.PerformClick()

        MyOptions.ComboBox1.SelectedItem = "English"

        ' After the restore has deleted appl.opt, choosing English is expected to write 2 followed
        ' by an empty line, and the next start must read that as English.
        Assert.Equal("2" & vbLf & vbLf, Lire("appl.opt"))
        Assert.Equal("Runs", Redemarrer().Button1.Text)
    End Sub

End Class
