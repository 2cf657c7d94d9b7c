Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Plays the user: starts the program on fresh data files, clicks its controls and answers each
''' dialog it opens, a message box with the next reply (OK when none is queued) and Encodingfrm with
''' the next name and distance typed in.
''' </summary>
Friend Module Utilisateur

    Friend ReadOnly Messages As New List(Of String)
    Friend ReadOnly Reponses As New Queue(Of DialogResult)
    Friend ReadOnly Saisies As New Queue(Of String())
    Private WithEvents minuterie As Timer
    Private derniereSaisie As Encodingfrm

    ''' <summary>
    ''' Writes the data files given as name then content, in place of those there, and starts.
    ''' </summary>
    Function Demarrer(ByVal ParamArray fichiers() As String) As Menufrm
        If IO.Directory.Exists(AppPath) Then IO.Directory.Delete(AppPath, True)
        If fichiers.Length > 0 Then IO.Directory.CreateDirectory(AppPath)
        For i As Integer = 0 To fichiers.Length - 1 Step 2
            IO.File.WriteAllText(AppPath & fichiers(i), fichiers(i + 1))
        Next
        Return Redemarrer()
    End Function

    ''' <summary>
    ''' Closes every screen and shows a new start form, as a new run of the program would.
    ''' </summary>
    Function Redemarrer() As Menufrm
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            f.Dispose()
        Next
        MyParcours = Nothing
        MyChrono = Nothing
        MyOptions = Nothing
        MySelectParcours = Nothing
        MyGraphic = Nothing
        runIsStarted = False
        Messages.Clear()
        Reponses.Clear()
        Saisies.Clear()
        If minuterie IsNot Nothing Then minuterie.Dispose()
        minuterie = New Timer With {.Interval = 20, .Enabled = True}

        Dim menu As New Menufrm
        menu.Show()
        Return menu
    End Function

    ''' <summary>Starts the program and opens the courses screen from its first button.</summary>
    Function OuvrirParcours(ByVal ParamArray fichiers() As String) As Parcoursfrm
        Demarrer(fichiers).Button1.PerformClick()
        Return MyParcours
    End Function

    Function Lire(ByVal nom As String) As String
        Return IO.File.ReadAllText(AppPath & nom).Replace(vbCr, "")
    End Function

    Sub Clic(ByVal controle As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(controle, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Picks the list line and clicks the image, as a tap on each would.</summary>
    Sub Choisir(ByVal ecran As Parcoursfrm, ByVal ligne As String, ByVal image As PictureBox)
        ecran.ListBox1.SelectedItem = ligne
        Clic(image)
    End Sub

    Private Sub minuterie_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles minuterie.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = If(Reponses.Count > 0, Reponses.Dequeue(), DialogResult.OK)
            ElseIf TypeOf f Is Encodingfrm AndAlso f.Visible AndAlso f IsNot derniereSaisie Then
                derniereSaisie = CType(f, Encodingfrm)
                Dim saisie As String() = If(Saisies.Count > 0, Saisies.Dequeue(), New String() {"", ""})
                derniereSaisie.TextBox1.Text = saisie(0)
                derniereSaisie.TextBox2.Text = saisie(1)
                Clic(derniereSaisie.PictureBox7)
            End If
        Next
    End Sub

End Module
