#Region "blanc"
Module Module1

    'MODULES DE L'APPLICATION
    Public runIsStarted As Boolean 'booleen pour savoir si le programme est lancé ou pas
    ''' <summary>
    ''' The code uses ecranLargeur as the screen height and ecranLongueur as the width.
    ''' </summary>
    Public ecranLargeur As Integer 'longueur de l'ecran en pixels (240)
    Public ecranLongueur As Integer 'largeur de l'ecran en pixels (320)
    Public MyParcours As Parcoursfrm
    Public MyRecords As Recordsfrm
    Public MyOptions As Optionsfrm
    Public MyChrono As Chronofrm
    Public MyEncoding As Encodingfrm
    Public MySelectParcours As SelectParcoursfrm
    Public MyLicence As Licencefrm
    Public MyGraphic As Graphicfrm
    ''' <summary>
    ''' Shared between forms; Optionsfrm reassigns them for each file it opens.
    ''' </summary>
    Public streamReader1 As IO.StreamReader
    Public streamWriter1 As IO.StreamWriter
    Public licence As String    'booleen pour savoir si le produit est sous licence API ou pas
    Public codeclient As String 'code client si sous licence API
    Public parcours As String 'parcours selectionné par l'utilisateur pour le startRun
    ''' <summary>
    ''' Other values get no translated texts and no restart message in Optionsfrm.
    ''' </summary>
    Public language As Integer 'langue selectionné dans les options (1 = francais , 2 = English)

    Public idParcours As Long 'id du parcours var globale
    Public idParcoursPrecedant As Long 'id de parcours a afficher dans la vue graphique
    ''' <summary>
    ''' Ends with a slash so file names append directly, e.g. AppPath &amp; "appl.opt".
    ''' </summary>
    Public Const AppPath As String = "/Program Files/PocketRun/" 'chemin de l'application

End Module
#End Region
