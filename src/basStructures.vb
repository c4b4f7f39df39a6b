#Region "Imports"

Imports ADODB

#End Region

Module BasStructures

    ' Structures publiques générales.

#Region "Structures"

    Public Structure RecPhases
        Public Jour As Integer
        Public NomPhase As String
        Public TailleImg As Integer
        Public DiamLune As Integer
        Public MargeHaute As Integer
        Public MargeGauche As Integer
        Public PctPhase As Integer
        Public LibraX As Double
        Public LibraY As Double
        Public Auteur As String
    End Structure

    Public Structure RecSite
        Public NumSite As Integer
        Public NumLigne As Integer
        Public CoordX As Double
        Public CoordY As Double
        Public Clignote As Boolean
        Public Flash As Integer
        Public NumClig As Integer
        Public NbrImg As Integer
    End Structure

    ' Structure commune des cartes et des images.
    Public Structure RecZone
        ''' <summary>
        ''' RecZone is shared by maps and images. It is a value type, so a copy taken from CarteAct
        ''' or ImageAct changes only the copy and must be assigned back.
        ''' </summary>
        Public Num As Integer               ' N° d'image.
        Public Nom As String                 ' Le nom réel
        Public XC As Double                 ' Longitude du centre.
        Public YC As Double                 ' Latitude du centre.
        Public X As Double                 ' Longitude effective du curseur.
        Public Y As Double                 ' Latitude effective du curseur.
        Public CsgX As Integer              ' Coord X du coin sup. de l'image.
        Public CsgY As Integer              ' Coord Y du coin sup. de l'image.
        Public CidX As Integer              ' Coord X du coin inf. de l'image.
        Public CidY As Integer              ' Coord Y du coin inf. de l'image. 
        Public LargeurOriZone As Integer           ' Largeur de l'image source en pixels.
        Public HauteurOriZone As Integer              ' Hauteur de l'image source en pixels.
        Public Remarque As String
        Public EchXA As Integer             ' Longueur de l'ellipse gauche dans X.
        Public EchXB As Integer             ' Longueur de l'ellipse droite dans X.
        Public EchY As Integer             ' Longueur de l'ellipse dans Y.
        Public EchLong As Integer            ' Longueur de chaque tick en pixels.

        ''' <summary>
        ''' Byte fields limit neighbouring map numbers to 0 to 255.
        ''' </summary>
        Public CarteGauche As Byte             ' N° de la carte à gauche de cette carte.
        Public CarteDroite As Byte             ' N° de la carte à droite de cette carte.
        Public CarteHaute As Byte             ' N° de la carte en haut de cette carte.
        Public CarteBasse As Byte             ' N° de la carte en bas de cette carte.
    End Structure

    Public Structure RecTexte
        Public Texte As String
        Public CoordX As Double
        Public CoordY As Double
        Public PX As Integer
        Public PY As Integer
    End Structure

#End Region

#Region "Constantes"

    ''' <summary>
    ''' Folder names end with a backslash, so a file name can be appended directly.
    ''' </summary>
    Public Const RepCartes As String = "Cartes\"
    Public Const RepImages As String = "Images\"
    Public Const RepImpExp As String = "ImpExp\"
    Public Const RepPhases As String = "Phases\"
    Public Const RepRecup As String = "Recup\"

    ''' <summary>
    ''' Extensions include the leading dot.
    ''' </summary>
    Public Const ExtImages As String = ".jpg"
    Public Const ExtImpExp As String = ".exp"

    Public Const Sep As String = "²"

    Public Const NomImpExp As String = "Export"

    Public Const LunAtlasErr As String = "LunAtlas.Err"

    Public Const VersionImpExp As String = "V.3.0"

    Public Const SupHauteur As Integer = 80
    Public Const SupLargeur As Integer = 37
    Public Const SitSupHauteur As Integer = 63

    Public Const PasDep As Double = 0.1
    ''' <summary>
    ''' At least two integer digits and one decimal: 3.14 gives "03.1" and 123.4 gives "123.4".
    ''' </summary>
    Public Const Frm1Dec As String = "00.0"

    Public Const NbrCoul As Integer = 9

#End Region

#Region "Variables globales"

    Public InitEnCours As Boolean = True

    ''' <summary>
    ''' NbrCoul is the upper bound, not the count, so there are 10 entries, indices 0 to 9.
    ''' </summary>
    Public Couleurs(NbrCoul) As Integer

    Public AfficheTextesImage As Boolean
    Public AfficheTextesPhase As Boolean
    ''' <summary>
    ''' CarteAct, ImageAct, PhaseAct and SiteAct hold structure values, not references to list
    ''' entries.
    ''' </summary>
    Public CarteAct As RecZone
    Public CercleLune As Boolean
    Public ColTriSites As Integer
    Public CouleurSite As Integer
    Public CouleurCadreImages As Integer
    Public CouleurCadreCartes As Integer
    Public CouleurTextesImages As Integer
    Public CouleurTextesPhases As Integer
    Public CouleurTraits As Integer
    Public CouleurTourLune As Integer
    Public CPX As Double
    Public CPY As Double
    Public DateMajData As String
    ''' <summary>
    ''' Nothing until a connection object is assigned.
    ''' </summary>
    Public DB As Connection
    Public FenActive As Integer                   ' N° du formulaire actif pour la connexion du JRO.
    Public FiltrageAuteur As Boolean
    Public FiltreAuteur As Integer
    Public FenAuteursTop As Integer
    Public FenAuteursLeft As Integer
    Public FenChoixPhaseTop As Integer
    Public FenChoixPhaseLeft As Integer
    Public FenCouleursTop As Integer
    Public FenCouleursLeft As Integer
    Public FenExportTop As Integer
    Public FenExportLeft As Integer
    Public FenGestCartesTop As Integer
    Public FenGestCartesLeft As Integer
    Public FenGestImagesTop As Integer
    Public FenGestImagesLeft As Integer
    Public FenGestPhasesTop As Integer
    Public FenGestPhasesLeft As Integer
    Public FenGestSitesTop As Integer
    Public FenGestSitesLeft As Integer
    Public FenIconesTop As Integer
    Public FenIconesLeft As Integer
    Public FenImportTop As Integer
    Public FenImportLeft As Integer
    Public FenInfosTop As Integer
    Public FenInfosLeft As Integer
    Public FenMDITop As Integer
    Public FenMDILeft As Integer
    Public FenMDIHauteur As Integer
    Public FenMDILargeur As Integer
    Public FenMessagesTop As Integer
    Public FenMessagesLeft As Integer
    Public FenRapportTop As Integer
    Public FenRapportLeft As Integer
    Public FenRapportHauteur As Integer
    Public FenRapportLargeur As Integer
    Public FenRotationTop As Integer
    Public FenRotationLeft As Integer
    Public FenTxtImagesTop As Integer
    Public FenTxtImagesLeft As Integer
    Public FenTxtPhasesTop As Integer
    Public FenTxtPhasesLeft As Integer
    Public GraphCartes As Drawing.Graphics
    Public GraphImages As Drawing.Graphics
    Public GraphPhases As Drawing.Graphics
    Public HeureEte As Boolean
    Public InfoBulles As Boolean
    Public ImageAct As RecZone
    Public ImgLuneTop As Integer
    Public ImgLuneLeft As Integer
    Public Inversion As RotateFlipType
    Public Langue As String
    Public Latitude As Integer
    Public Longitude As Integer
    Public LimitesFen As Boolean
    ''' <summary>
    ''' This array and the others declared without bounds are Nothing until ReDim gives them a size.
    ''' </summary>
    Public ListeImages() As Integer
    Public ModeMDI As Integer
    Public Msg() As String
    Public NbImgSite() As Integer
    Public NumImgLst As Integer
    Public PasRotation As String
    Public PhaseAct As RecPhases
    Public PointeurSouris As System.Windows.Forms.Cursor
    Public PoliceImg As Font
    Public PolicePha As Font
    Public SiteAct As RecSite
    ''' <summary>
    ''' Bounds are inclusive, so this is 1801 by 1801 Integers: 3,243,601 cells, about 13 MB,
    ''' allocated with the module.
    ''' </summary>
    Public TableSites(1800, 1800) As Integer
    Public TailleDetKm As Double
    Public TailleIncDec As Integer
    Public TableTextesPhases() As RecTexte
    Public TableTextesImages() As RecTexte
    Public TimeZone As Double
    Public TmpX As Double
    Public TmpY As Double

#End Region

End Module
