' Adds text forms of five List(Of Double) fields of MaStructureTest so that each list is stored as
' one XML element of semicolon-separated numbers and rebuilt when read back. Both directions use
' the invariant culture, so the decimal point is always "." whatever the machine's regional
' settings. Each setter replaces the whole list rather than appending to it. The two classes at
' the end are plain field holders with no logic.
Imports System.Globalization

Partial Public Class Start
    Inherits System.Windows.Forms.Form

    Partial Public Class MaStructureTest

        ''' <summary>
        ''' XmlSerializer calls the getter on write and the setter on read. For example, {1.5, 2} is
        ''' written as "1.5;2" and parsed back as {1.5, 2}. The getter fails if the list is Nothing.
        ''' </summary>
        <Xml.Serialization.XmlElement("tab_pressurisation")>
        Public Property tab_pressurisationXml As String
            Get
                Return String.Join(";", tab_pressurisation.Select(Function(d) d.ToString(CultureInfo.InvariantCulture)).ToArray())
            End Get
            Set(value As String)
                ' An empty or missing element gives an empty list. Splitting "" would instead give
                ' one empty piece, which Double.Parse rejects.
                If String.IsNullOrEmpty(value) Then
                    tab_pressurisation = New List(Of Double)()
                Else
                    ' A stray piece, such as the empty one left by a trailing ";" in "1;", makes
                    ' Double.Parse throw FormatException.
                    tab_pressurisation = value.Split(";"c).Select(Function(s) Double.Parse(s, CultureInfo.InvariantCulture)).ToList()
                End If
            End Set
        End Property

        ''' <summary>
        ''' Uses the same format, empty handling and parse rules as tab_pressurisationXml.
        ''' </summary>
        <Xml.Serialization.XmlElement("tab_stabilisation")>
        Public Property tab_stabilisationXml As String
            Get
                Return String.Join(";", tab_stabilisation.Select(Function(d) d.ToString(CultureInfo.InvariantCulture)).ToArray())
            End Get
            Set(value As String)
                If String.IsNullOrEmpty(value) Then
                    tab_stabilisation = New List(Of Double)()
                Else
                    tab_stabilisation = value.Split(";"c).Select(Function(s) Double.Parse(s, CultureInfo.InvariantCulture)).ToList()
                End If
            End Set
        End Property


        ''' <summary>
        ''' Uses the same pattern, applied to tab_descentePtest.
        ''' </summary>
        <Xml.Serialization.XmlElement("tab_descentePtest")>
        Public Property tab_descentePtestXml As String
            Get
                Return String.Join(";", tab_descentePtest.Select(Function(d) d.ToString(CultureInfo.InvariantCulture)).ToArray())
            End Get
            Set(value As String)
                If String.IsNullOrEmpty(value) Then
                    tab_descentePtest = New List(Of Double)()
                Else
                    tab_descentePtest = value.Split(";"c).Select(Function(s) Double.Parse(s, CultureInfo.InvariantCulture)).ToList()
                End If
            End Set
        End Property


        ''' <summary>
        ''' Uses the same pattern, applied to tab_pression.
        ''' </summary>
        <Xml.Serialization.XmlElement("tab_pression")>
        Public Property tab_pressionXml As String
            Get
                Return String.Join(";", tab_pression.Select(Function(d) d.ToString(CultureInfo.InvariantCulture)).ToArray())
            End Get
            Set(value As String)
                If String.IsNullOrEmpty(value) Then
                    tab_pression = New List(Of Double)()
                Else
                    tab_pression = value.Split(";"c).Select(Function(s) Double.Parse(s, CultureInfo.InvariantCulture)).ToList()
                End If
            End Set
        End Property

        ''' <summary>
        ''' Uses the same pattern, applied to tab_depressurisation.
        ''' </summary>
        <Xml.Serialization.XmlElement("tab_depressurisation")>
        Public Property tab_depressurisationXml As String
            Get
                Return String.Join(";", tab_depressurisation.Select(Function(d) d.ToString(CultureInfo.InvariantCulture)).ToArray())
            End Get
            Set(value As String)
                If String.IsNullOrEmpty(value) Then
                    tab_depressurisation = New List(Of Double)()
                Else
                    tab_depressurisation = value.Split(";"c).Select(Function(s) Double.Parse(s, CultureInfo.InvariantCulture)).ToList()
                End If
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds only public fields and has no validation; callers read and write the values directly.
    ''' </summary>
    Public Class MaStructurebrcht
        Public nom As String
        Public obture As Boolean
        Public diametre As Integer
        Public Longueur As Double
        Public Materiau As String
    End Class

    ''' <summary>
    ''' Holds only public fields, like MaStructurebrcht.
    ''' </summary>
    Public Class MaStructureElementRegard
        Public Type As String
        Public Shape As String
        Public S1 As Integer
        Public S2 As Integer
        Public Height As Double
    End Class
End Class
