' Lists, adds, edits, selects and deletes runs kept in parc.dat, whose first line is the record
' count and each following line is "id:name:distance:…:…:". Load lays the controls out from the
' screen globals ecranLongueur and ecranLargeur, shows the French or English buttons, then calls
' Parcoursfrm_Reload to fill ListBox1 with "name - distance" items. Each button handler rereads
' parc.dat, finds records by matching the list text against fields 1 and 2, and either rewrites
' the file through appl.tmp or hands the run's id to SelectParcoursfrm. Every change ends with a
' reload and clears parcourSelected, so the next action needs a fresh selection.
Option Explicit On 
Imports System.IO

Public Class Parcoursfrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Record count taken from the first line of parc.dat; each handler rereads it before looping
    ''' over the records.
    ''' </summary>
    Dim nbParcours As Long
    ''' <summary>
    ''' Loop counter shared by every method's record loop, so no two of those loops may run nested.
    ''' </summary>
    Dim cpt As Long
    ''' <summary>
    ''' Holds either a parsed parc.dat record (in Reload) or the name and distance parsed from the
    ''' selected list item (in the handlers).
    ''' </summary>
    Dim tabData1() As String
    ''' <summary>
    ''' Fields of the parc.dat record being examined: 0 is the id, 1 the name, 2 the distance, 3 and
    ''' 4 carried over unchanged on edit.
    ''' </summary>
    Dim tabData2() As String
    ''' <summary>
    ''' Name and distance are public so they can be read back after the Encodingfrm dialog closes;
    ''' they are checked for being empty and numeric before use.
    ''' </summary>
    Public strField1 As String
    Public strField2 As String
    ''' <summary>
    ''' Set when a matching name is found while scanning parc.dat: a duplicate on add or edit, a
    ''' removed record on delete.
    ''' </summary>
    Dim trouve As Boolean
    ''' <summary>
    ''' Set by any selection change in ListBox1 and cleared after each reload, so select, edit and
    ''' delete refuse to act until the user picks an item again.
    ''' </summary>
    Dim parcourSelected As Boolean

    Private Sub Parcoursfrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = Color.FromArgb(56, 167, 239)


        ' The title picture spans the full width and the top 20% of the height, Label1 sits just
        ' below it, and ListBox1 starts 18 pixels lower and takes the next 30%.
        PictureBox1.Width = ecranLongueur
        PictureBox1.Height = ecranLargeur * 0.2
        Label1.Top = ecranLargeur * 0.2
        Label1.Width = ecranLongueur
        Label1.BackColor = Color.FromArgb(56, 167, 239)
        ListBox1.Top = ecranLargeur * 0.2 + 18
        ListBox1.Width = ecranLongueur
        ListBox1.Height = ecranLargeur * 0.3
        ListBox1.BackColor = Color.FromArgb(56, 167, 239)

        ' Small screens get a 2x2 button grid directly under the list with buttons an eighth of
        ' the height tall. For example, with a width of 240 and height of 280, PictureBox6 is 96
        ' by 35 at left (120 - 96) / 2 = 12 and PictureBox8 at left 120 + 12 = 132.
        If ecranLargeur < 294 Then
            PictureBox6.Width = ecranLongueur / 2.5
            PictureBox6.Height = ecranLargeur / 8
            PictureBox6.Left = (ecranLongueur / 2 - PictureBox6.Width) / 2
            PictureBox6.Top = ListBox1.Top + ListBox1.Height
            PictureBox7.Width = ecranLongueur / 2.5
            PictureBox7.Height = ecranLargeur / 8
            PictureBox7.Left = (ecranLongueur / 2 - PictureBox6.Width) / 2
            PictureBox7.Top = PictureBox6.Top + PictureBox6.Height
            PictureBox8.Width = ecranLongueur / 2.5
            PictureBox8.Height = ecranLargeur / 8
            PictureBox8.Left = (ecranLongueur / 2 + PictureBox6.Left)
            PictureBox8.Top = ListBox1.Top + ListBox1.Height
            PictureBox9.Width = ecranLongueur / 2.5
            PictureBox9.Height = ecranLargeur / 8
            PictureBox9.Left = (ecranLongueur / 2 + PictureBox6.Left)
            PictureBox9.Top = PictureBox6.Top + PictureBox6.Height
            PictureBox3.Width = ecranLongueur / 2.5
            PictureBox3.Height = ecranLargeur / 8
            PictureBox3.Left = ecranLongueur / 2 + PictureBox6.Left
            PictureBox3.Top = ecranLargeur * 0.2 / 4 + 2
            ' Boxes 4, 5 and 10 to 17 are drawn 6 pixels in on each side and 3 pixels in on top
            ' and bottom of a frame box: 4 and 5 on box 3, 10 and 14 on box 6, 11 and 15 on box 7,
            ' 12 and 16 on box 8, 13 and 17 on box 9.
            PictureBox4.Width = PictureBox3.Width - 12
            PictureBox4.Height = PictureBox3.Height - 6
            PictureBox4.Left = PictureBox3.Left + 6
            PictureBox4.Top = PictureBox3.Top + 3
            PictureBox5.Width = PictureBox3.Width - 12
            PictureBox5.Height = PictureBox3.Height - 6
            PictureBox5.Left = PictureBox3.Left + 6
            PictureBox5.Top = PictureBox3.Top + 3
            PictureBox10.Width = PictureBox3.Width - 12
            PictureBox10.Height = PictureBox3.Height - 6
            PictureBox10.Left = PictureBox6.Left + 6
            PictureBox10.Top = PictureBox6.Top + 3
            PictureBox11.Width = PictureBox3.Width - 12
            PictureBox11.Height = PictureBox3.Height - 6
            PictureBox11.Left = PictureBox7.Left + 6
            PictureBox11.Top = PictureBox7.Top + 3
            PictureBox12.Width = PictureBox3.Width - 12
            PictureBox12.Height = PictureBox3.Height - 6
            PictureBox12.Left = PictureBox8.Left + 6
            PictureBox12.Top = PictureBox8.Top + 3
            PictureBox13.Width = PictureBox3.Width - 12
            PictureBox13.Height = PictureBox3.Height - 6
            PictureBox13.Left = PictureBox9.Left + 6
            PictureBox13.Top = PictureBox9.Top + 3
            PictureBox14.Width = PictureBox3.Width - 12
            PictureBox14.Height = PictureBox3.Height - 6
            PictureBox14.Left = PictureBox6.Left + 6
            PictureBox14.Top = PictureBox6.Top + 3
            PictureBox15.Width = PictureBox3.Width - 12
            PictureBox15.Height = PictureBox3.Height - 6
            PictureBox15.Left = PictureBox7.Left + 6
            PictureBox15.Top = PictureBox7.Top + 3
            PictureBox16.Width = PictureBox3.Width - 12
            PictureBox16.Height = PictureBox3.Height - 6
            PictureBox16.Left = PictureBox8.Left + 6
            PictureBox16.Top = PictureBox8.Top + 3
            PictureBox17.Width = PictureBox3.Width - 12
            PictureBox17.Height = PictureBox3.Height - 6
            PictureBox17.Left = PictureBox9.Left + 6
            PictureBox17.Top = PictureBox9.Top + 3
        Else
            ' Larger screens use fixed 15 and 20 pixel margins, buttons a tenth of the height
            ' tall, and place the button grid at 60% of the height. For example, a height of 320
            ' puts the list at 82 with height 96 and the first button row at 64 + 128 = 192.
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
            PictureBox6.Width = ecranLongueur / 2.5
            PictureBox6.Height = ecranLargeur / 10
            PictureBox6.Left = 15
            PictureBox6.Top = ecranLargeur * 0.2 + ecranLargeur * 0.4
            PictureBox7.Width = ecranLongueur / 2.5
            PictureBox7.Height = ecranLargeur / 10
            PictureBox7.Left = 15
            PictureBox7.Top = ecranLargeur * 0.2 + ecranLargeur * 0.4 + ecranLargeur / 10
            PictureBox8.Width = ecranLongueur / 2.5
            PictureBox8.Height = ecranLargeur / 10
            PictureBox8.Left = 15 + ecranLongueur / 2
            PictureBox8.Top = ecranLargeur * 0.2 + ecranLargeur * 0.4
            PictureBox9.Width = ecranLongueur / 2.5
            PictureBox9.Height = ecranLargeur / 10
            PictureBox9.Left = 15 + ecranLongueur / 2
            PictureBox9.Top = ecranLargeur * 0.2 + ecranLargeur * 0.4 + ecranLargeur / 10
            PictureBox10.Width = ecranLongueur / 2.5 - 12
            PictureBox10.Height = ecranLargeur / 10 - 6
            PictureBox10.Left = 20
            PictureBox10.Top = ecranLargeur * 0.2 + ecranLargeur * 0.4 + 2
            PictureBox11.Width = ecranLongueur / 2.5 - 12
            PictureBox11.Height = ecranLargeur / 10 - 6
            PictureBox11.Left = 20
            PictureBox11.Top = ecranLargeur * 0.2 + ecranLargeur * 0.4 + ecranLargeur / 10 + 2
            PictureBox12.Width = ecranLongueur / 2.5 - 12
            PictureBox12.Height = ecranLargeur / 10 - 6
            PictureBox12.Left = 20 + ecranLongueur / 2
            PictureBox12.Top = ecranLargeur * 0.2 + ecranLargeur * 0.4 + 2
            PictureBox13.Width = ecranLongueur / 2.5 - 12
            PictureBox13.Height = ecranLargeur / 10 - 6
            PictureBox13.Left = 20 + ecranLongueur / 2
            PictureBox13.Top = ecranLargeur * 0.2 + ecranLargeur * 0.4 + ecranLargeur / 10 + 2
            PictureBox14.Width = ecranLongueur / 2.5 - 12
            PictureBox14.Height = ecranLargeur / 10 - 6
            PictureBox14.Left = 20
            PictureBox14.Top = ecranLargeur * 0.2 + ecranLargeur * 0.4 + 2
            PictureBox15.Width = ecranLongueur / 2.5 - 12
            PictureBox15.Height = ecranLargeur / 10 - 6
            PictureBox15.Left = 20
            PictureBox15.Top = ecranLargeur * 0.2 + ecranLargeur * 0.4 + ecranLargeur / 10 + 2
            PictureBox16.Width = ecranLongueur / 2.5 - 12
            PictureBox16.Height = ecranLargeur / 10 - 6
            PictureBox16.Left = 20 + ecranLongueur / 2
            PictureBox16.Top = ecranLargeur * 0.2 + ecranLargeur * 0.4 + 2
            PictureBox17.Width = ecranLongueur / 2.5 - 12
            PictureBox17.Height = ecranLargeur / 10 - 6
            PictureBox17.Left = 20 + ecranLongueur / 2
            PictureBox17.Top = ecranLargeur * 0.2 + ecranLargeur * 0.4 + ecranLargeur / 10 + 2
        End If

        ' For English the French buttons (4, 10 to 13) are hidden and disabled and their English
        ' twins (5, 14 to 17) shown; both sets sit in the same spots, so only one set is
        ' clickable.
        If language = 2 Then
            Label1.Text = "Runs - Distance"
            PictureBox4.Visible = False
            PictureBox4.Enabled = False
            PictureBox10.Visible = False
            PictureBox10.Enabled = False
            PictureBox11.Visible = False
            PictureBox11.Enabled = False
            PictureBox12.Enabled = False
            PictureBox12.Visible = False
            PictureBox13.Enabled = False
            PictureBox13.Visible = False
            PictureBox5.Visible = True
            PictureBox5.Enabled = True
            PictureBox14.Visible = True
            PictureBox14.Enabled = True
            PictureBox15.Visible = True
            PictureBox15.Enabled = True
            PictureBox16.Visible = True
            PictureBox16.Enabled = True
            PictureBox17.Visible = True
            PictureBox17.Enabled = True

        End If
        ' The list is filled only after layout and language setup, so ListBox1 already has its
        ' final size when the items are added.
        Parcoursfrm_Reload()
    End Sub

    Private Sub Parcoursfrm_Reload()
        'efface la listbox
        ListBox1.Items.Clear()
        ' Reset first so that a missing or unreadable count leaves the list empty rather than
        ' reusing the previous count.
        nbParcours = 0

        Try
            streamReader1 = New System.IO.StreamReader(AppPath & "parc.dat")
            Dim str1 As String

            str1 = streamReader1.ReadLine
            ' A header of zero or less leaves nbParcours at 0, so no records are read; a
            ' non-numeric header throws and lands in the Catch.
            If CInt(str1) > 0 Then
                nbParcours = CInt(str1)
            End If
            For cpt = 1 To nbParcours
                str1 = streamReader1.ReadLine
                tabData1 = Split(str1, ":")
                ' Each item is shown as "name - distance"; NomEtDistance splits this text back
                ' apart, and the handlers match it against fields 1 and 2 of the file.
                ListBox1.Items.Add(tabData1(1) + " - " + tabData1(2))
            Next
            streamReader1.Close()
        Catch err As Exception
            streamReader1.Close()
            MsgBox(err.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Splits a list line "name - distance" at its last " - ", since a name may hold one.
    ''' </summary>
    Private Function NomEtDistance(ByVal ligne As String) As String()
        ' Splitting at the last " - " keeps a name such as "Tour - Lac" whole: "Tour - Lac - 12"
        ' gives "Tour - Lac" and "12". Items built by Reload always contain the separator.
        Dim i As Integer = ligne.LastIndexOf(" - ")
        Return New String() {ligne.Substring(0, i), ligne.Substring(i + 3)}
    End Function

    ''' <summary>
    ''' French close button; the form is hidden rather than closed, so its fields and list stay as
    ''' they are.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Me.Hide()
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Adds a run. The new name and distance come back from the Encodingfrm dialog through
    ''' strField1 and strField2, which are cleared first so that empty values afterwards mean
    ''' nothing usable was entered.
    ''' </summary>
    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Click
        Dim str1 As String
        Dim idMax As Long
        strField1 = ""
        strField2 = ""
        nbParcours = 0

        ' The count is read here outside the Try and read again below before the duplicate scan.
        streamReader1 = File.OpenText(AppPath & "parc.dat")
        str1 = streamReader1.ReadLine
        streamReader1.Close()

        nbParcours = CInt(str1)

        Try
      
            ' ShowDialog blocks until the dialog closes, so the checks below see whatever it left
            ' in strField1 and strField2.
            MyEncoding = New Encodingfrm
            MyEncoding.ShowDialog()
            If strField1 = "" Or strField2 = "" Then
                If language = 1 Then
                    MsgBox("Problème avec les données introduites.")
                Else
                    If language = 2 Then
                        MsgBox("Problem with the introduced data.")
                    End If
                End If

            Else
                'controle si strfield2 est un integer

                If IsNumeric(strField2) = True Then
                    nbParcours = 0

                    streamReader1 = New System.IO.StreamReader(AppPath & "parc.dat")

                    str1 = streamReader1.ReadLine
                    nbParcours = CInt(str1)

                    ' A single pass both checks the new name against every record's name and finds
                    ' the highest id; idMax starts at 0. For ids 1, 4 and 2 it ends at 4, so the
                    ' new run gets id 5.
                    trouve = False
                    For cpt = 1 To nbParcours
                        str1 = streamReader1.ReadLine
                        tabData2 = Split(str1, ":")
                        ' Duplicates are judged by name only, so the same name with a different
                        ' distance is still refused.
                        If tabData2(1) = strField1 Then
                            trouve = True
                        End If
                        If CLng(tabData2(0)) > idMax Then idMax = CLng(tabData2(0))
                    Next cpt

                    streamReader1.Close()

                    If trouve = False Then

                        streamReader1 = New System.IO.StreamReader(AppPath & "parc.dat")
                        str1 = streamReader1.ReadLine

                        ' The file is rebuilt in memory: the incremented count replaces the first
                        ' line, the remaining records follow unchanged via ReadToEnd, and the new
                        ' record is appended last.
                        str1 = CStr(nbParcours + 1) & vbCrLf
                        str1 = str1 & streamReader1.ReadToEnd

                        ' The new id is the highest id + 1, so it is one no course has. CInt stores
                        ' the distance as a whole number, rounding to even ("12.5" gives 12).
                        str1 = str1 & CStr(idMax + 1) + ":" + strField1 + ":" + CStr(CInt(strField2)) + ": : :" + vbCrLf
                        streamReader1.Close()

                        ' The reader is closed before the writer opens, because both use the same
                        ' file.
                        streamWriter1 = New System.IO.StreamWriter(AppPath & "parc.dat")
                        streamWriter1.Write(str1)
                        streamWriter1.Close()
                    Else
                        If language = 1 Then
                            MsgBox("Veuillez entrer un autre nom de parcours car celui que vous venez d'introduire existe déjà.", MsgBoxStyle.Information)
                        Else
                            MsgBox("Please, enter another run name because the one you have just introduced already exists.", MsgBoxStyle.Information)
                        End If
                    End If
                Else
                    If language = 1 Then
                        MsgBox("Problème avec les données introduites.")
                    Else
                        If language = 2 Then
                            MsgBox("Problem with the introduced data.")
                        End If
                    End If
                End If
            End If
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Exclamation)
        End Try
        ' The list is reloaded whether the add succeeded, was refused or failed, so it always
        ' reflects the file.
        Call Parcoursfrm_Reload()
        parcourSelected = False
    End Sub

    ''' <summary>
    ''' Opens the selection form for the chosen run. While a run is started (runIsStarted), only the
    ''' run already stored in parcours can be reopened; choosing another is refused.
    ''' </summary>
    Private Sub PictureBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox11.Click
        If runIsStarted Then
            If parcours = ListBox1.SelectedItem Then
                MySelectParcours.Show()
            Else
                If language = 1 Then
                    MsgBox("Vous ne pouvez pas démarrer plus d'un parcours!", MsgBoxStyle.Exclamation)
                Else
                    If language = 2 Then
                        MsgBox("You cannot start more than one course!", MsgBoxStyle.Exclamation)
                    End If
                End If
            End If
        Else
            If parcourSelected = True Then
                If MySelectParcours Is Nothing Then
                    ' The selection form is created once and reused, so it keeps its state between
                    ' openings.
                    MySelectParcours = New SelectParcoursfrm
                End If
                ' parcours records which list item is the active run; the handlers and
                ' SelectedIndexChanged compare it with the selected item to detect the running
                ' run.
                parcours = CStr(ListBox1.SelectedItem)
                tabData1 = NomEtDistance(parcours)
                streamReader1 = New System.IO.StreamReader(AppPath & "parc.dat")

                Dim str1 As String

                str1 = streamReader1.ReadLine

                nbParcours = CInt(str1)

                For cpt = 1 To nbParcours
                    str1 = streamReader1.ReadLine
                    tabData2 = Split(str1, ":")
                    ' The record is found by both name and distance, and the first match wins. If
                    ' none matches, idParcours keeps its previous value.
                    If tabData2(1) = tabData1(0) And tabData2(2) = tabData1(1) Then
                        idParcours = CLng(tabData2(0))
                        Exit For
                    End If
                Next cpt

                streamReader1.Close()

                MySelectParcours.Show()
                ' Affiche is called after Show, once idParcours and parcours have been set, so the
                ' selection form can read them.
                MySelectParcours.Affiche()
            Else
                If language = 1 Then
                    MsgBox("Veuillez choisir un parcours.", MsgBoxStyle.Information)
                Else
                    MsgBox("Please chose a run.", MsgBoxStyle.Information)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Edits the selected run through Encodingfrm, prefilled by ModifValue with the current name
    ''' and distance. The running run cannot be edited.
    ''' </summary>
    Private Sub PictureBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox12.Click
        Dim str1 As String
        Dim idPar As Long

        If parcourSelected = True Then

            If parcours = ListBox1.SelectedItem And runIsStarted Then
                If language = 1 Then
                    MsgBox("Vous ne pouvez pas modifier le parcours pendant la course!", MsgBoxStyle.Exclamation)
                Else
                    If language = 2 Then
                        MsgBox("You cannot edit the run during the course!", MsgBoxStyle.Exclamation)
                    End If
                End If
            Else
                ' strField1 briefly holds the whole list text so it can be split; the dialog then
                ' supplies the new name and distance in strField1 and strField2.
                strField1 = ListBox1.SelectedItem
                tabData1 = NomEtDistance(strField1)

                MyEncoding = New Encodingfrm
                MyEncoding.ModifValue(tabData1(0), tabData1(1), True)
                MyEncoding.ShowDialog()

                ' Input is rejected if either value is empty or the distance is not numeric.
                If strField1 = "" Or strField2 = "" Or Not IsNumeric(strField2) Then
                    If language = 1 Then
                        MsgBox("Problème avec les données introduites.")
                    Else
                        If language = 2 Then
                            MsgBox("Problem with the introduced data.")
                        End If
                    End If
                Else
                    nbParcours = 0

                    'enregistre l'Id du parcours courant
                    streamReader1 = New System.IO.StreamReader(AppPath & "parc.dat")
                    str1 = streamReader1.ReadLine
                    nbParcours = CInt(str1)
                    ' The first pass gets the id of the record being edited, matched on the old
                    ' name and distance. Without Exit For, the last match wins.
                    For cpt = 1 To nbParcours
                        str1 = streamReader1.ReadLine
                        tabData2 = Split(str1, ":")
                        If tabData2(1) = tabData1(0) And tabData2(2) = tabData1(1) Then
                            idPar = CInt(tabData2(0))
                        End If
                    Next cpt
                    streamReader1.Close()

                    streamReader1 = New System.IO.StreamReader(AppPath & "parc.dat")


                    str1 = streamReader1.ReadLine

                    trouve = False
                    ' The second pass flags a duplicate only when a different id already has the
                    ' new name, so keeping the same name while changing the distance is allowed.
                    For cpt = 1 To nbParcours
                        str1 = streamReader1.ReadLine
                        tabData2 = Split(str1, ":")
                        If tabData2(1) = strField1 And tabData2(0) <> idPar Then
                            trouve = True
                        End If
                    Next cpt

                    streamReader1.Close()

                    If trouve = False Then

                        ' The edited file is written to appl.tmp first: the header line unchanged,
                        ' matching records rebuilt with their id and fields 3 and 4 kept, and all
                        ' other lines copied as they are.
                        streamWriter1 = New System.IO.StreamWriter(AppPath & "appl.tmp")
                        streamReader1 = New System.IO.StreamReader(AppPath & "parc.dat")
                        str1 = streamReader1.ReadLine

                        streamWriter1.WriteLine(str1)

                        For cpt = 1 To nbParcours
                            str1 = streamReader1.ReadLine
                            tabData2 = Split(str1, ":")
                            If (tabData1(0) = tabData2(1)) And (tabData1(1) = tabData2(2)) Then
                                ' The distance is stored as a whole number via CInt, the same way
                                ' add stores it.
                                streamWriter1.WriteLine(tabData2(0) & ":" & strField1 & ":" & CStr(CInt(strField2)) & ":" & tabData2(3) & ":" & tabData2(4) & ":")

                            Else
                                streamWriter1.WriteLine(str1)
                            End If

                        Next cpt
                        streamReader1.Close()
                        streamWriter1.Close()

                        'copie le fichier appl.tmp dans parc.dat
                        File.Delete(AppPath & "parc.dat")

                        streamReader1 = New System.IO.StreamReader(AppPath & "appl.tmp")
                        streamWriter1 = File.CreateText(AppPath & "parc.dat")
                        str1 = streamReader1.ReadLine

                        streamWriter1.WriteLine(str1)

                        For cpt = 1 To nbParcours
                            str1 = streamReader1.ReadLine

                            streamWriter1.WriteLine(str1)
                        Next

                        'ferme le fichier parc.dat
                        streamReader1.Close()
                        streamWriter1.Close()
                        ' appl.tmp is left behind holding a single empty line rather than removed.
                        File.Delete(AppPath & "appl.tmp")
                        streamWriter1 = File.CreateText(AppPath & "appl.tmp")
                        streamWriter1.WriteLine("")
                        streamWriter1.Close()
                        Call Parcoursfrm_Reload()
                        parcourSelected = False
                    Else
                        If language = 1 Then
                            MsgBox("Veuillez entrer un autre nom de parcours car celui que vous venez d'introduire existe déjà.", MsgBoxStyle.Information)
                        Else
                            MsgBox("Please, enter another run name because the one you have just introduced already exists.", MsgBoxStyle.Information)
                        End If
                    End If
                End If
            End If
        Else
            If language = 1 Then
                MsgBox("Veuillez choisir un parcours.", MsgBoxStyle.Information)
            Else
                MsgBox("Please chose a run.", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected run after an OK/Cancel confirmation, then removes its times from
    ''' tims.dat; the running run cannot be deleted.
    ''' </summary>
    Private Sub PictureBox13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox13.Click
        Dim str1 As String
        Dim idPar As Long

        If parcourSelected = True Then
            If parcours = ListBox1.SelectedItem And runIsStarted Then
                If language = 1 Then
                    MsgBox("vous ne pouvez pas supprimer le parcours pendant la course!", MsgBoxStyle.Exclamation)
                Else
                    If language = 2 Then
                        MsgBox("You cannot delete the run during the course!", MsgBoxStyle.Exclamation)
                    End If
                End If
            Else
                If language = 1 Then
                    str1 = "Etes-vous sûr?"
                Else
                    str1 = "Are you sure?"
                End If
                If MsgBox(str1, MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                    strField1 = ListBox1.SelectedItem
                    tabData1 = NomEtDistance(strField1)
             

                    nbParcours = 0

                    Try
                        streamReader1 = New System.IO.StreamReader(AppPath & "parc.dat")

                        streamWriter1 = New System.IO.StreamWriter(AppPath & "appl.tmp")


                        str1 = streamReader1.ReadLine
        

                        nbParcours = CInt(str1)

                        ' The count is copied here and lowered in the copy back only when a
                        ' record matched. Add and edit refuse duplicate names, so at most one does.
                        streamWriter1.WriteLine(nbParcours)
                        trouve = False


                        For cpt = 1 To nbParcours
                            str1 = streamReader1.ReadLine
                            tabData2 = Split(str1, ":")
                            ' Records are dropped by name alone, whatever their distance; idPar
                            ' keeps the id of the last one dropped so its times can be removed
                            ' below.
                            If tabData1(0) <> tabData2(1) Then
                                'ecrit sur le fichier temporaire
                                streamWriter1.WriteLine(str1)
                            Else
                                'recupere l'Id du fichier
                                idPar = CInt(tabData2(0))
                                trouve = True
                            End If
                        Next cpt
                        streamReader1.Close()
                        streamWriter1.Close()

                        'copie le fichier appl.tmp dans parc.dat
                        streamReader1 = New System.IO.StreamReader(AppPath & "appl.tmp")
                        str1 = streamReader1.ReadLine

                        ' The copy back uses the count written to the temporary file, less the
                        ' record removed, so it copies exactly the surviving records.
                        nbParcours = CInt(str1)
                        ' For example, with a count of 5 and one record dropped, the new header is
                        ' 4 and exactly the 4 lines copied to appl.tmp are read back.
                        If trouve Then nbParcours = nbParcours - 1

                        File.Delete(AppPath & "parc.dat")
                        streamWriter1 = File.CreateText(AppPath & "parc.dat")
                        streamWriter1.WriteLine(nbParcours)
                        For cpt = 1 To nbParcours
                            str1 = streamReader1.ReadLine
                            streamWriter1.WriteLine(str1)
                        Next

                        'ferme le fichier parc.dat
                        streamReader1.Close()
                        streamWriter1.Close()
                        File.Delete(AppPath & "appl.tmp")
                        streamWriter1 = File.CreateText(AppPath & "appl.tmp")
                        streamWriter1.WriteLine("")
                        streamWriter1.Close()

                        'effacer les temps de ce parcours
                        streamReader1 = New System.IO.StreamReader(AppPath & "tims.dat")
                        streamWriter1 = New System.IO.StreamWriter(AppPath & "appl.tmp")

                        str1 = streamReader1.ReadLine

                        ' The loop ends at the first empty line or at end of file, because
                        ' ReadLine returns Nothing there and VB treats Nothing as equal to "".
                        Do While str1 <> ""
                            tabData2 = Split(str1, ":")
                            ' CDbl lets the text id, such as "007", compare numerically with
                            ' idPar.
                            If idPar <> CDbl(tabData2(0)) Then
                                streamWriter1.WriteLine(str1)
                            End If
                            str1 = streamReader1.ReadLine
                        Loop
                        streamReader1.Close()
                        streamWriter1.Close()
                        'copie le fichier appl.tmp dans tims.dat
                        streamReader1 = New System.IO.StreamReader(AppPath & "appl.tmp")
                        ' tims.dat is rebuilt from appl.tmp using the same empty-line stop, so any
                        ' lines after a blank line in the original are not carried over.
                        File.Delete(AppPath & "tims.dat")
                        streamWriter1 = File.CreateText(AppPath & "tims.dat")
                        str1 = streamReader1.ReadLine

                        Do While str1 <> ""
                            streamWriter1.WriteLine(str1)
                            str1 = streamReader1.ReadLine
                        Loop

                        'ferme le fichier tims.dat
                        streamReader1.Close()
                        streamWriter1.Close()
                        File.Delete(AppPath & "appl.tmp")
                        streamWriter1 = File.CreateText(AppPath & "appl.tmp")
                        streamWriter1.WriteLine("")
                        streamWriter1.Close()
                        ' The list reloads here and, after an error, in the Catch as well, since
                        ' parc.dat may already be rewritten by then.
                        Call Parcoursfrm_Reload()
                        parcourSelected = False
                    Catch err As Exception
                        streamReader1.Close()
                        If Not streamWriter1 Is Nothing Then streamWriter1.Close()
                        MsgBox(err.Message, MsgBoxStyle.Exclamation)
                        Call Parcoursfrm_Reload()
                        parcourSelected = False
                        Exit Sub

                    End Try
                End If
            End If
        Else
            If language = 1 Then
                MsgBox("Veuillez choisir un parcours.", MsgBoxStyle.Information)
            Else
                MsgBox("Please chose a run.", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' English add button; it runs the same code as the French one.
    ''' </summary>
    Private Sub PictureBox14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox14.Click
        Call PictureBox10_Click(sender, e)
    End Sub

    ''' <summary>
    ''' English select button; it runs the same code as the French one.
    ''' </summary>
    Private Sub PictureBox15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox15.Click
        Call PictureBox11_Click(sender, e)
    End Sub

    ''' <summary>
    ''' English edit button; it runs the same code as the French one.
    ''' </summary>
    Private Sub PictureBox16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox16.Click
        Call PictureBox12_Click(sender, e)
    End Sub

    ''' <summary>
    ''' English delete button; it runs the same code as the French one.
    ''' </summary>
    Private Sub PictureBox17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox17.Click
        Call PictureBox13_Click(sender, e)
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

        ' While a run is active, clicking its list item again brings its selection form back;
        ' selecting other items does nothing here.
        If runIsStarted Then
            If parcours = ListBox1.SelectedItem Then
                MySelectParcours.Show()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Any change in selection, including one made by code, marks a run as chosen for the buttons
    ''' above.
    ''' </summary>
    Private Sub ListBox1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedValueChanged
        parcourSelected = True
    End Sub
End Class
