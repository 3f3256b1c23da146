Imports System.Globalization
Imports System.IO
Imports System.Threading

''' <summary>
''' The test device, reached over Start.SerialPort1. It sends a line of four readings in mBar
''' (separated by ";" or blanks) and takes one command line per valve state. It stays alive,
''' hidden, once created, since AirTest reads it through the default instance.
''' </summary>
Public Class Form5

    ''' <summary>
    ''' The device settings of hard.ini, beside the program.
    ''' </summary>
    Public Class ParametresMateriel
        Public FormatDate As String = "dd/MM/yyyy"
        Public FormatTime As String = "HH:mm:ss"
        Public Port As String = ""
        Public Appareil As String = ""
        Public Etalonnage As String = ""
    End Class

    Public iniHard As New ParametresMateriel
    ''' <summary>The device's readings in mBar.</summary>
    Public can0, can1, can2, can3 As Double
    Public PauseThreadSolenoidManagement As Boolean = True
    ''' <summary>Milliseconds between two purge pulses of the solenoid thread.</summary>
    Public MsWaitBetween As Integer = 500
    ''' <summary>True while AirTest's button 5 holds the purge open.</summary>
    Public PressF5 As Boolean
    Public ThreadSolenoidManagement As Thread
    ''' <summary>The last valve command sent, shown in the window.</summary>
    Public DerniereCommande As String = ""
    ''' <summary>Set when the main window is disposed, as the program closes: the solenoid thread then ends.</summary>
    Private Fin As Boolean
    ''' <summary>Start.SerialPort1, taken on the UI thread so the solenoid thread uses the same port.</summary>
    Private ReadOnly Port As IO.Ports.SerialPort
    ''' <summary>What the device sent after its last complete line.</summary>
    Private Attente As String = ""

    Public Sub New()
        InitializeComponent()
        Dim chemin As String = Path.Combine(Application.StartupPath, "hard.ini")
        If File.Exists(chemin) Then
            For Each ligne As String In File.ReadAllLines(chemin)
                Dim i As Integer = ligne.IndexOf("="c)
                If i < 0 Then Continue For
                Dim valeur As String = ligne.Substring(i + 1).Trim()
                Select Case ligne.Substring(0, i).Trim()
                    Case "FormatDate" : iniHard.FormatDate = valeur
                    Case "FormatTime" : iniHard.FormatTime = valeur
                    Case "Port" : iniHard.Port = valeur
                    Case "Appareil" : iniHard.Appareil = valeur
                    Case "Etalonnage" : iniHard.Etalonnage = valeur
                End Select
            Next
        End If
        Label8.Text = iniHard.Appareil
        Label37.Text = iniHard.Etalonnage
        Label4.Text = "non connecté"

        AddHandler Start.Disposed, Sub() Fin = True
        Port = Start.SerialPort1
        If iniHard.Port <> "" And Not Port.IsOpen Then
            Try
                Port.PortName = iniHard.Port
                Port.NewLine = vbLf
                Port.Open()
                Label4.Text = iniHard.Port
            Catch ex As Exception
                Label4.Text = iniHard.Port & " : " & ex.Message
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Adds what the device sent to the text pending; each complete line of four numbers updates
    ''' can0 to can3. Timer1 polls the port, since Mono's SerialPort raises no DataReceived.
    ''' </summary>
    Private Sub Lire(ByVal texte As String)
        Dim lignes() As String = (Attente & texte).Split(ControlChars.Lf)
        Attente = lignes(lignes.Length - 1)
        For Each ligne As String In lignes.Take(lignes.Length - 1)
            Dim valeurs() As String = ligne.Split(New Char() {";"c, " "c, ControlChars.Tab, ControlChars.Cr}, StringSplitOptions.RemoveEmptyEntries)
            Dim lues(3) As Double
            If valeurs.Length <> 4 OrElse Not Enumerable.Range(0, 4).All(Function(i) Double.TryParse(valeurs(i), NumberStyles.Float, CultureInfo.InvariantCulture, lues(i))) Then Continue For
            can0 = lues(0)
            can1 = lues(1)
            can2 = lues(2)
            can3 = lues(3)
        Next
    End Sub

    Private Sub Envoyer(ByVal commande As String)
        DerniereCommande = commande
        If Port.IsOpen Then Port.WriteLine(commande)
    End Sub

    ''' <summary>Fills: the air/water valve open.</summary>
    Public Sub ElectrovanneAirEau()
        Envoyer("EV AIREAU")
    End Sub

    Public Sub ElectrovannePurge()
        Envoyer("EV PURGE")
    End Sub

    ''' <summary>All valves closed.</summary>
    Public Sub ElectrovanneStop()
        Envoyer("EV STOP")
    End Sub

    ''' <summary>One purge pulse of msPurge ms, then msWait ms with the valves closed.</summary>
    Public Sub ElectrovannePurgeStep(ByVal msPurge As Integer, ByVal msWait As Integer)
        ElectrovannePurge()
        Thread.Sleep(msPurge)
        ElectrovanneStop()
        Thread.Sleep(msWait)
    End Sub

    ''' <summary>
    ''' While not paused, brings the pressure down in purge pulses MsWaitBetween apart, or purges
    ''' continuously while PressF5; AirTest pauses it once the test pressure is reached. Runs on
    ''' its own thread, so it reads only this instance's fields.
    ''' </summary>
    Public Sub SolenoidManagementThread()
        While Not Me.Fin
            If Me.PauseThreadSolenoidManagement Then
                Thread.Sleep(20)
            ElseIf Me.PressF5 Then
                Me.ElectrovannePurge()
                Thread.Sleep(20)
            Else
                Me.ElectrovannePurgeStep(100, Me.MsWaitBetween)
            End If
        End While
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If Port.IsOpen AndAlso Port.BytesToRead > 0 Then Lire(Port.ReadExisting())
        Label6.Text = String.Format("{0:0.0} ; {1:0.0} ; {2:0.0} ; {3:0.0}", can0, can1, can2, can3)
        Label9.Text = DerniereCommande
    End Sub

    Private Sub Form5_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
End Class
