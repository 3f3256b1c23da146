Namespace My.Resources

    '''<summary>
    '''  Une classe de ressource fortement typée destinée, entre autres, à la consultation des chaînes localisées.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class Resource

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
            MyBase.New()
        End Sub

        '''<summary>
        '''  Retourne l'instance ResourceManager mise en cache utilisée par cette classe.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("WindowsApplication1.Resource", GetType(Resource).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Remplace la propriété CurrentUICulture du thread actuel pour toutes
        '''  les recherches de ressources à l'aide de cette classe de ressource fortement typée.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend Shared ReadOnly Property Advertising1() As String
            Get
                Return ResourceManager.GetString("Advertising1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Advertising2() As String
            Get
                Return ResourceManager.GetString("Advertising2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AirDepressurize1() As String
            Get
                Return ResourceManager.GetString("AirDepressurize1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AirDepressurize1A() As String
            Get
                Return ResourceManager.GetString("AirDepressurize1A", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AirDepressurize2() As String
            Get
                Return ResourceManager.GetString("AirDepressurize2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AirDepressurize2A() As String
            Get
                Return ResourceManager.GetString("AirDepressurize2A", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AirMaintain1() As String
            Get
                Return ResourceManager.GetString("AirMaintain1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AirMaintain1A() As String
            Get
                Return ResourceManager.GetString("AirMaintain1A", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AirPressurize1() As String
            Get
                Return ResourceManager.GetString("AirPressurize1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AirPressurize1A() As String
            Get
                Return ResourceManager.GetString("AirPressurize1A", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AirTestEnd1() As String
            Get
                Return ResourceManager.GetString("AirTestEnd1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AirTestStep0() As String
            Get
                Return ResourceManager.GetString("AirTestStep0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AirTestStep1() As String
            Get
                Return ResourceManager.GetString("AirTestStep1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AirTestStep1A() As String
            Get
                Return ResourceManager.GetString("AirTestStep1A", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AirTestStep2() As String
            Get
                Return ResourceManager.GetString("AirTestStep2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AirTestStep3() As String
            Get
                Return ResourceManager.GetString("AirTestStep3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AirTestStep3A() As String
            Get
                Return ResourceManager.GetString("AirTestStep3A", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AirTestStep4() As String
            Get
                Return ResourceManager.GetString("AirTestStep4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AirTestStep5() As String
            Get
                Return ResourceManager.GetString("AirTestStep5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AirTestStep5A() As String
            Get
                Return ResourceManager.GetString("AirTestStep5A", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Anomaly1() As String
            Get
                Return ResourceManager.GetString("Anomaly1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Calibrate1() As String
            Get
                Return ResourceManager.GetString("Calibrate1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CalibrateStep0() As String
            Get
                Return ResourceManager.GetString("CalibrateStep0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CalibrateStep1() As String
            Get
                Return ResourceManager.GetString("CalibrateStep1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CalibrateStep2() As String
            Get
                Return ResourceManager.GetString("CalibrateStep2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Canalization1() As String
            Get
                Return ResourceManager.GetString("Canalization1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Comment1() As String
            Get
                Return ResourceManager.GetString("Comment1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Concrete1() As String
            Get
                Return ResourceManager.GetString("Concrete1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ConnectedConnection1() As String
            Get
                Return ResourceManager.GetString("ConnectedConnection1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Connection1() As String
            Get
                Return ResourceManager.GetString("Connection1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Connection2() As String
            Get
                Return ResourceManager.GetString("Connection2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Connection3() As String
            Get
                Return ResourceManager.GetString("Connection3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Date1() As String
            Get
                Return ResourceManager.GetString("Date1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DatePrint() As String
            Get
                Return ResourceManager.GetString("DatePrint", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DeleteMapFile() As String
            Get
                Return ResourceManager.GetString("DeleteMapFile", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Description1() As String
            Get
                Return ResourceManager.GetString("Description1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Diameter1() As String
            Get
                Return ResourceManager.GetString("Diameter1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ElementType1() As String
            Get
                Return ResourceManager.GetString("ElementType1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Error1() As String
            Get
                Return ResourceManager.GetString("Error1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Error2() As String
            Get
                Return ResourceManager.GetString("Error2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ErrorCalibration() As String
            Get
                Return ResourceManager.GetString("ErrorCalibration", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FromManhole1() As String
            Get
                Return ResourceManager.GetString("FromManhole1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Illimited1() As String
            Get
                Return ResourceManager.GetString("Illimited1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Length0() As String
            Get
                Return ResourceManager.GetString("Length0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Length1() As String
            Get
                Return ResourceManager.GetString("Length1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Length2() As String
            Get
                Return ResourceManager.GetString("Length2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Length3() As String
            Get
                Return ResourceManager.GetString("Length3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LimitedLicence1() As String
            Get
                Return ResourceManager.GetString("LimitedLicence1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LimitedLicence2() As String
            Get
                Return ResourceManager.GetString("LimitedLicence2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LimitedLicence3() As String
            Get
                Return ResourceManager.GetString("LimitedLicence3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LimitedLicence4() As String
            Get
                Return ResourceManager.GetString("LimitedLicence4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Linear1() As String
            Get
                Return ResourceManager.GetString("Linear1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Manhole1() As String
            Get
                Return ResourceManager.GetString("Manhole1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ManholeConnection1() As String
            Get
                Return ResourceManager.GetString("ManholeConnection1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ManholeConnection2() As String
            Get
                Return ResourceManager.GetString("ManholeConnection2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MaterialNumber1() As String
            Get
                Return ResourceManager.GetString("MaterialNumber1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MaterialVerification1() As String
            Get
                Return ResourceManager.GetString("MaterialVerification1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Modify1() As String
            Get
                Return ResourceManager.GetString("Modify1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Name1() As String
            Get
                Return ResourceManager.GetString("Name1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property New1() As String
            Get
                Return ResourceManager.GetString("New1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Number1() As String
            Get
                Return ResourceManager.GetString("Number1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property onManhole1() As String
            Get
                Return ResourceManager.GetString("onManhole1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Other1() As String
            Get
                Return ResourceManager.GetString("Other1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Parameter1() As String
            Get
                Return ResourceManager.GetString("Parameter1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Parameter2() As String
            Get
                Return ResourceManager.GetString("Parameter2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Parameter3() As String
            Get
                Return ResourceManager.GetString("Parameter3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Parameter4() As String
            Get
                Return ResourceManager.GetString("Parameter4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Parameter5() As String
            Get
                Return ResourceManager.GetString("Parameter5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Parameter6() As String
            Get
                Return ResourceManager.GetString("Parameter6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Parameter7() As String
            Get
                Return ResourceManager.GetString("Parameter7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Parameter8() As String
            Get
                Return ResourceManager.GetString("Parameter8", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Parameter9() As String
            Get
                Return ResourceManager.GetString("Parameter9", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PipeConnection1() As String
            Get
                Return ResourceManager.GetString("PipeConnection1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PipeConnection2() As String
            Get
                Return ResourceManager.GetString("PipeConnection2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PressKeyToExit1() As String
            Get
                Return ResourceManager.GetString("PressKeyToExit1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintParameter1() As String
            Get
                Return ResourceManager.GetString("PrintParameter1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintParameter10() As String
            Get
                Return ResourceManager.GetString("PrintParameter10", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintParameter2() As String
            Get
                Return ResourceManager.GetString("PrintParameter2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintParameter5() As String
            Get
                Return ResourceManager.GetString("PrintParameter5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintParameter9() As String
            Get
                Return ResourceManager.GetString("PrintParameter9", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Protocol1() As String
            Get
                Return ResourceManager.GetString("Protocol1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Reccording1() As String
            Get
                Return ResourceManager.GetString("Reccording1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ReinforcedConcrete1() As String
            Get
                Return ResourceManager.GetString("ReinforcedConcrete1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Remark1() As String
            Get
                Return ResourceManager.GetString("Remark1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Remark2() As String
            Get
                Return ResourceManager.GetString("Remark2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Result0() As String
            Get
                Return ResourceManager.GetString("Result0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Result1() As String
            Get
                Return ResourceManager.GetString("Result1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Result2() As String
            Get
                Return ResourceManager.GetString("Result2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Result3() As String
            Get
                Return ResourceManager.GetString("Result3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Result4() As String
            Get
                Return ResourceManager.GetString("Result4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Result5() As String
            Get
                Return ResourceManager.GetString("Result5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Result6() As String
            Get
                Return ResourceManager.GetString("Result6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Result7() As String
            Get
                Return ResourceManager.GetString("Result7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property S1() As String
            Get
                Return ResourceManager.GetString("S1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property S2() As String
            Get
                Return ResourceManager.GetString("S2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property S3() As String
            Get
                Return ResourceManager.GetString("S3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SaveFileQuestion1() As String
            Get
                Return ResourceManager.GetString("SaveFileQuestion1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Seal1() As String
            Get
                Return ResourceManager.GetString("Seal1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SensorCalibrate1() As String
            Get
                Return ResourceManager.GetString("SensorCalibrate1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Signature0() As String
            Get
                Return ResourceManager.GetString("Signature0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Signature1() As String
            Get
                Return ResourceManager.GetString("Signature1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Signature2() As String
            Get
                Return ResourceManager.GetString("Signature2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Signature3() As String
            Get
                Return ResourceManager.GetString("Signature3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Stabilization1() As String
            Get
                Return ResourceManager.GetString("Stabilization1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Stabilization2() As String
            Get
                Return ResourceManager.GetString("Stabilization2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TestDownPressure1() As String
            Get
                Return ResourceManager.GetString("TestDownPressure1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TestedElement1() As String
            Get
                Return ResourceManager.GetString("TestedElement1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TestFinalPressure1() As String
            Get
                Return ResourceManager.GetString("TestFinalPressure1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TestPressure1() As String
            Get
                Return ResourceManager.GetString("TestPressure1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TimeCalculate1() As String
            Get
                Return ResourceManager.GetString("TimeCalculate1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TimeReal1() As String
            Get
                Return ResourceManager.GetString("TimeReal1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TitleAttention1() As String
            Get
                Return ResourceManager.GetString("TitleAttention1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TitleReport1() As String
            Get
                Return ResourceManager.GetString("TitleReport1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TitleReport2() As String
            Get
                Return ResourceManager.GetString("TitleReport2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TitleReport3() As String
            Get
                Return ResourceManager.GetString("TitleReport3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ToManhole1() As String
            Get
                Return ResourceManager.GetString("ToManhole1", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
