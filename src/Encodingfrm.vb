''' <summary>
''' Form that asks for a run name and a distance, with its layout computed from the screen size in
''' ecranLongueur and ecranLargeur. Load stacks the labels and text boxes under a top banner,
''' centres the validate button, sets label text by language and turns on the input panel, which
''' Deactivate turns off again. ModifValue can fill both text boxes with given values. A click on
''' PictureBox7 copies both texts into MyParcours and closes MyEncoding.
''' </summary>
Public Class Encodingfrm

    Dim nbParcours As Long
    Dim boolModif As Boolean
    Dim tabData1() As String
    Dim tabData2() As String

    Private Sub Encodingfrm_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate

        ' Turns off the input panel that Load turned on, so it does not stay up once another
        ' window takes focus.
        InputPanel1.Enabled = False

    End Sub

    Private Sub Encodingfrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '************ colorisation de l'écran **********
        Me.BackColor = Color.FromArgb(56, 167, 239)

        PictureBox1.Width = ecranLongueur
        ' The banner is a fifth of ecranLargeur, e.g. 240 gives a height of 48.
        PictureBox1.Height = ecranLargeur * 0.2

        ' Below 294 the button is ecranLargeur/8 tall (240 gives 30); otherwise it is /10 tall
        ' (320 gives 32) and is placed under TextBox2 as well.
        If ecranLargeur < 294 Then
            'on dimensionne et on place le bouton "valider"
            PictureBox6.Width = ecranLongueur / 2.5
            PictureBox6.Height = ecranLargeur / 8
            ' Centres the button, e.g. ecranLongueur 240 gives width 96 and Left 72.
            PictureBox6.Left = ecranLongueur / 2 - PictureBox6.Width / 2
            PictureBox6.Top = PictureBox1.Height + 1 + Label1.Height + Label2.Height + Label3.Height + TextBox1.Height + 2
            ' PictureBox7 sits inside PictureBox6 as a smaller inset, 6 px narrower on each side.
            PictureBox7.Width = PictureBox6.Width - 12
            PictureBox7.Height = PictureBox6.Height - 6
            PictureBox7.Left = PictureBox6.Left + 6
            PictureBox7.Top = PictureBox6.Top + 3
        Else
            'on dimensionne et on place le bouton "valider"
            PictureBox6.Width = ecranLongueur / 2.5
            PictureBox6.Height = ecranLargeur / 10
            PictureBox6.Left = ecranLongueur / 2 - PictureBox6.Width / 2
            PictureBox6.Top = PictureBox1.Height + 1 + Label1.Height + Label2.Height + Label3.Height + TextBox1.Height + TextBox2.Height + 5
            PictureBox7.Width = ecranLongueur / 2.5 - 12
            PictureBox7.Height = ecranLargeur / 10 - 6
            PictureBox7.Left = ecranLongueur / 2 - PictureBox6.Width / 2 + 4
            PictureBox7.Top = PictureBox6.Top + 2
        End If

        '********* Dimensionnement des Labels *********
        Label1.Left = 5
        Label1.Top = PictureBox1.Height + 1
        Label2.Left = 5
        Label2.Top = PictureBox1.Height + 2 + Label1.Height
        Label3.Left = 5
        ' Label3 goes below TextBox1, so the order is Label1, Label2, TextBox1, Label3, TextBox2.
        Label3.Top = PictureBox1.Height + 4 + Label1.Height + Label2.Height + TextBox1.Height

        '********* Dimensionnement des TextBox *********
        TextBox1.Left = 5
        TextBox1.Top = PictureBox1.Height + 2 + Label1.Height + Label2.Height
        TextBox2.Left = 5
        TextBox2.Top = PictureBox1.Height + 4 + Label1.Height + Label2.Height + Label3.Height + TextBox1.Height

        '************ changement de language ***************
        If language = 1 Then
            Label1.Text = "Veuillez renseigner ces informations :"
            Label2.Text = "nom du parcours"
            Label3.Text = "Distance en mètre (0 = non-connu)"
        ElseIf language = 2 Then
            Label1.Text = "Please enter information :"
            Label2.Text = "Run name"
            Label3.Text = "Distance in meter (0 = unknown)"
        End If

        TextBox1.Focus()
        InputPanel1.Enabled = True

        Label1.BackColor = Color.FromArgb(56, 167, 239)
        Label2.BackColor = Color.FromArgb(56, 167, 239)
        Label3.BackColor = Color.FromArgb(56, 167, 239)

    End Sub

    Public Sub ModifValue(ByVal nom As String, ByVal distance As String, ByVal modif As Boolean)
        TextBox1.Text = nom
        TextBox2.Text = distance
        boolModif = modif
    End Sub

    Private Sub PictureBox7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox7.Click

        ' The distance is stored as the raw text with no numeric check.
        MyParcours.strField2 = TextBox2.Text
        MyParcours.strField1 = TextBox1.Text
        MyEncoding.Close()

    End Sub
End Class
