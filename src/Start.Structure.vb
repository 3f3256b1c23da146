' Declares the Start form's control fields and the nested classes that hold a project and its
' tests in a shape XmlSerializer can write and read. MaStructure is the root: one
' MaStructureProjet plus a list of MaStructureTest, and each test carries its own branch and
' manhole element lists. Both comment fields are kept out of the XML directly and travel through a
' paired property that stores line breaks as LF and gives back CRLF on load. Public fields and
' read/write properties become XML elements named after the member, unless marked otherwise.
Imports System.Xml.Serialization

Partial Public Class Start
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declaring these controls WithEvents means any Handles clause bound to one of them is
    ''' reattached whenever a new control is assigned to the field.
    ''' </summary>
    Friend WithEvents TestEauCanalisationPar75FichierExcel2019ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CheckBox_Compliant As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button

#Region "Structure"

    ''' <summary>
    ''' Both members are created with New, so a fresh MaStructure already has an empty project and
    ''' an empty test list, and callers can add tests without a Nothing check.
    ''' </summary>
    Public Class MaStructure
        Public Monprojet As New MaStructureProjet
        Public Mestest As New List(Of MaStructureTest)
    End Class

    Public Class MaStructureProjet
        Public MapFileImagePath As String

        ''' <summary>
        ''' Plain string fields keep dates, postal codes and numbers as free text, so nothing here
        ''' validates or parses them on save or load.
        ''' </summary>
        Public numeroprojet As String
        ''' <summary>
        ''' The suffixes 1 to 3 repeat across signature, signaturefile and signaturedate. Nothing in
        ''' the class links the sets, so code that fills one slot must use the same suffix for all
        ''' three.
        ''' </summary>
        Public signature1 As String
        Public signature2 As String
        Public signature3 As String
        Public signaturefile1 As String
        Public signaturefile2 As String
        Public signaturefile3 As String
        Public signaturedate1 As String
        Public signaturedate2 As String
        Public signaturedate3 As String
        Public chantier As String
        Public client As String
        Public adresse As String
        Public adresse2 As String
        Public codepostal As String
        Public ville As String
        Public datetravaux As String
        Public objectifcontrol As String
        Public natureefluent As String
        <XmlIgnore> Public Commentaire As String
        Public maitreouvrage As String
        Public maitreoeuvre As String
        Public entreprisetp As String
        ''' <summary>
        ''' Created empty and written as one child element per path string; an empty list still
        ''' gives a valid, empty element.
        ''' </summary>
        Public imagelist As New List(Of String)
        ''' <summary>
        ''' The element name matches the ignored field, so the file holds a single Commentaire
        ''' element. For example, "a" &amp; vbCrLf &amp; "b" is written as "a" &amp; vbLf &amp; "b"
        ''' and read back as "a" &amp; vbCrLf &amp; "b". XML readers turn line endings into LF
        ''' anyway, so the setter restores the Windows form.
        ''' </summary>
        <XmlElement("Commentaire")>
        Public Property CommentairePXml() As String
            Get
                ' Replace cannot be called on Nothing. Returning Nothing also makes XmlSerializer
                ' leave the element out, and an absent element leaves Commentaire as Nothing on
                ' load.
                If Commentaire Is Nothing Then Return Nothing
                Return Commentaire.Replace(vbCrLf, vbLf)
            End Get
            Set(ByVal Valeur As String)
                ' Nothing stays Nothing instead of becoming an empty string, so a project saved
                ' without a comment loads the same way.
                Commentaire = If(Valeur Is Nothing, Nothing, Valeur.Replace(vbLf, vbCrLf))
            End Set
        End Property
    End Class

    Partial Public Class MaStructureTest
        Public Compliant As Boolean

        ''' <summary>
        ''' The number, date and time are strings, so loading keeps the saved text exactly and does
        ''' no culture-dependent date parsing.
        ''' </summary>
        Public numerotest As String
        Public testdate As String
        Public testtime As String
        Public appareil As String
        Public etalonnage As String
        Public gpsinfo As String
        Public TestAir As Boolean
        Public TestPnegative As Boolean
        Public protocole As String
        ''' <summary>
        ''' These Double fields are written in XmlSerializer's invariant format, so a file saved on
        ''' a machine with a comma decimal separator still loads elsewhere.
        ''' </summary>
        Public pmax As Double
        Public pmin As Double
        Public avecstabilisation As Boolean
        Public pstab As Double
        Public pstabmax As Double
        Public tpsstabcalcule As Integer
        Public tpscalcule As Integer
        Public tpseffectif As Integer
        Public volumecalcule As Double
        Public volumeeffectif As Double
        Public typeelement As String
        Public nom1 As String 'nom de la canalisation depart ou le tronc ou le regard
        Public nom2 As String 'idem nom1 pour le departpart b
        Public nom3 As String ' nom du collecteur dans le cas ou le test concerne une canalisation
        Public typeshape As String
        Public width As Integer
        Public height As Integer
        Public diametre As Integer
        Public materiau As String
        Public impregnation As Boolean
        Public longueur As Double
        Public longueurtestee As Double
        Public SurfaceMouillee As Double
        Public resultat As String
        Public Meteorologie As String
        Public Emplacement As String
        Public EtatVoirie As String
        Public EtatRemblai As String
        Public NatureEffluent As String
        Public TypeCanalisation As String
        Public ConditionEcoulement As String
        Public TestSousNappe As String
        Public Rue As String
        Public Ville As String
        Public Operateur As String
        <XmlIgnore> Public Commentaire As String
        ''' <summary>
        ''' Same LF-on-write, CRLF-on-read conversion and Nothing handling as the project's
        ''' CommentairePXml, applied to the per-test comment.
        ''' </summary>
        <XmlElement("Commentaire")>
        Public Property CommentaireXml() As String
            Get
                If Commentaire Is Nothing Then Return Nothing
                Return Commentaire.Replace(vbCrLf, vbLf)
            End Get
            Set(ByVal Valeur As String)
                Commentaire = If(Valeur Is Nothing, Nothing, Valeur.Replace(vbLf, vbCrLf))
            End Set
        End Property
        ''' <summary>
        ''' Unlike the tab_ series below, these two lists are serialized directly as repeated child
        ''' elements of their element types. They start empty, so a test with no branches or manhole
        ''' elements still has usable lists.
        ''' </summary>
        Public tabbrch As New List(Of MaStructurebrcht)
        Public tabElementRegard As New List(Of MaStructureElementRegard)
        ''' <summary>
        ''' The five tab_ series are saved and loaded through the tab_…Xml string properties of
        ''' Start.StructureXml.vb. They start as empty lists, so a new or loaded test never holds
        ''' Nothing.
        ''' </summary>
        <XmlIgnore> Public tab_pressurisation As New List(Of Double)
        <XmlIgnore> Public tab_stabilisation As New List(Of Double)
        <XmlIgnore> Public tab_descentePtest As New List(Of Double)
        <XmlIgnore> Public tab_pression As New List(Of Double)
        <XmlIgnore> Public tab_depressurisation As New List(Of Double)
    End Class

#End Region

End Class
