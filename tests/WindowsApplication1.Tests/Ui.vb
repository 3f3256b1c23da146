Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs every test on one UI thread, since the program's forms are default instances of that
''' thread, and starts each test from a new empty project.
''' </summary>
Public Module Ui
    Private ReadOnly Pret As New ManualResetEvent(False)
    Private Marshal As Control

    Private Sub Demarrer()
        Dim fil As New Thread(Sub()
                                  Marshal = New Control()
                                  Dim poignee As IntPtr = Marshal.Handle
                                  Pret.Set()
                                  Application.Run()
                              End Sub)
        fil.SetApartmentState(ApartmentState.STA)
        fil.IsBackground = True
        fil.Start()
        Pret.WaitOne()
    End Sub

    Public Sub Run(ByVal action As Action)
        SyncLock Pret
            If Marshal Is Nothing Then Demarrer()
        End SyncLock
        Marshal.Invoke(action)
    End Sub

    ''' <summary>The program's default form instances.</summary>
    Friend ReadOnly Property Formes As Global.WindowsApplication1.My.MyProject.MyForms
        Get
            Return Global.WindowsApplication1.My.MyProject.Forms
        End Get
    End Property

    Public ReadOnly Property Start As Start
        Get
            Return Formes.Start
        End Get
    End Property

    ''' <summary>A new empty project in a new file, as Nouveau makes it.</summary>
    Public Function NouveauProjet() As String
        Dim chemin As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xml")
        Start.NouveauProjet(chemin)
        Return chemin
    End Function

    ''' <summary>Calls a private handler or routine of a form, as its control's event would.</summary>
    Public Function Appeler(ByVal objet As Object, ByVal nom As String, ParamArray args() As Object) As Object
        Dim methode As MethodInfo = objet.GetType().GetMethod(nom, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        If args.Length = 0 And methode.GetParameters().Length = 2 Then args = New Object() {Nothing, EventArgs.Empty}
        Try
            Return methode.Invoke(objet, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    Public Function NouveauTest(ByVal nom As String) As Start.MaStructureTest
        Dim test As New Start.MaStructureTest With {.nom1 = nom, .typeelement = Global.WindowsApplication1.My.Resources.Resource.Canalization1, .protocole = Start.ComboBox12.Items(2), .pmax = 0.1, .pmin = 0.085, .tpscalcule = 180}
        Return test
    End Function
End Module

Public Module Dialogues
    ''' <summary>
    ''' Answers the next modal dialogs in turn, as a user would: each answer is typed into the
    ''' dialog's first text box and its accept button is pressed.
    ''' </summary>
    Public Sub Repondre(ParamArray reponses() As String)
        Dim restantes As New Queue(Of String)(reponses)
        Dim minuterie As New System.Windows.Forms.Timer With {.Interval = 300}
        AddHandler minuterie.Tick, Sub()
                                       For Each boite As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                           If restantes.Count = 0 Or Not boite.Modal Or Not boite.Visible Then Continue For
                                           Dim saisie As Control = Controles(boite).FirstOrDefault(Function(c) (TypeOf c Is TextBox AndAlso Not CType(c, TextBox).ReadOnly) Or (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList))
                                           saisie.Text = restantes.Dequeue()
                                           boite.AcceptButton.PerformClick()
                                       Next
                                       If restantes.Count = 0 Then minuterie.Stop()
                                   End Sub
        minuterie.Start()
    End Sub

    Private Function Controles(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Controles(c)))
    End Function
End Module
