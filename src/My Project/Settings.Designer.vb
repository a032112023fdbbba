Option Strict On
Option Explicit On

Namespace My

    'HINWEIS: Diese Datei wird automatisch generiert und darf nicht direkt bearbeitet werden.
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.ComponentModel.BrowsableAttribute(False), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property AnzahlPrgStarts() As Integer
            Get
                Return CType(Me("AnzahlPrgStarts"), Integer)
            End Get
            Set(value As Integer)
                Me("AnzahlPrgStarts") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property txtDigitalValueVisible() As Boolean
            Get
                Return CType(Me("txtDigitalValueVisible"), Boolean)
            End Get
            Set(value As Boolean)
                Me("txtDigitalValueVisible") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property txtDecimalPlaces() As Integer
            Get
                Return CType(Me("txtDecimalPlaces"), Integer)
            End Get
            Set(value As Integer)
                Me("txtDecimalPlaces") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property txtPointerColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("txtPointerColor"), Global.System.Drawing.Color)
            End Get
            Set(value As Global.System.Drawing.Color)
                Me("txtPointerColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("White")> _
        Public Property txtDigitalValueColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("txtDigitalValueColor"), Global.System.Drawing.Color)
            End Get
            Set(value As Global.System.Drawing.Color)
                Me("txtDigitalValueColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("White")> _
        Public Property txtDigitalValueBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("txtDigitalValueBackColor"), Global.System.Drawing.Color)
            End Get
            Set(value As Global.System.Drawing.Color)
                Me("txtDigitalValueBackColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property txtSaveTxtDigitalValueBackAlpha() As Integer
            Get
                Return CType(Me("txtSaveTxtDigitalValueBackAlpha"), Integer)
            End Get
            Set(value As Integer)
                Me("txtSaveTxtDigitalValueBackAlpha") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property txtDialColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("txtDialColor"), Global.System.Drawing.Color)
            End Get
            Set(value As Global.System.Drawing.Color)
                Me("txtDialColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property txtFormText() As String
            Get
                Return CType(Me("txtFormText"), String)
            End Get
            Set(value As String)
                Me("txtFormText") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property txtMinValue() As Single
            Get
                Return CType(Me("txtMinValue"), Single)
            End Get
            Set(value As Single)
                Me("txtMinValue") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property txtMaxValue() As Single
            Get
                Return CType(Me("txtMaxValue"), Single)
            End Get
            Set(value As Single)
                Me("txtMaxValue") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("22")> _
        Public Property txtScaleFontSizeDivider() As Integer
            Get
                Return CType(Me("txtScaleFontSizeDivider"), Integer)
            End Get
            Set(value As Integer)
                Me("txtScaleFontSizeDivider") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("10")> _
        Public Property txtNoOfDivisions() As Integer
            Get
                Return CType(Me("txtNoOfDivisions"), Integer)
            End Get
            Set(value As Integer)
                Me("txtNoOfDivisions") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property txtNoOfSubDivisions() As Integer
            Get
                Return CType(Me("txtNoOfSubDivisions"), Integer)
            End Get
            Set(value As Integer)
                Me("txtNoOfSubDivisions") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Gold")> _
        Public Property txtScaleColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("txtScaleColor"), Global.System.Drawing.Color)
            End Get
            Set(value As Global.System.Drawing.Color)
                Me("txtScaleColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Gold")> _
        Public Property txtRimColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("txtRimColor"), Global.System.Drawing.Color)
            End Get
            Set(value As Global.System.Drawing.Color)
                Me("txtRimColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property txtDialTextVOffset() As Integer
            Get
                Return CType(Me("txtDialTextVOffset"), Integer)
            End Get
            Set(value As Integer)
                Me("txtDialTextVOffset") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif, 8.25pt")> _
        Public Property txtDialTextFont() As Global.System.Drawing.Font
            Get
                Return CType(Me("txtDialTextFont"), Global.System.Drawing.Font)
            End Get
            Set(value As Global.System.Drawing.Font)
                Me("txtDialTextFont") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("DodgerBlue")> _
        Public Property txtDialTextColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("txtDialTextColor"), Global.System.Drawing.Color)
            End Get
            Set(value As Global.System.Drawing.Color)
                Me("txtDialTextColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property txtThreshold1Start() As Single
            Get
                Return CType(Me("txtThreshold1Start"), Single)
            End Get
            Set(value As Single)
                Me("txtThreshold1Start") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property txtThreshold1Stop() As Single
            Get
                Return CType(Me("txtThreshold1Stop"), Single)
            End Get
            Set(value As Single)
                Me("txtThreshold1Stop") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("LawnGreen")> _
        Public Property txtThreshold1Color() As Global.System.Drawing.Color
            Get
                Return CType(Me("txtThreshold1Color"), Global.System.Drawing.Color)
            End Get
            Set(value As Global.System.Drawing.Color)
                Me("txtThreshold1Color") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property txtThreshold2Start() As Single
            Get
                Return CType(Me("txtThreshold2Start"), Single)
            End Get
            Set(value As Single)
                Me("txtThreshold2Start") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property txtThreshold2Stop() As Single
            Get
                Return CType(Me("txtThreshold2Stop"), Single)
            End Get
            Set(value As Single)
                Me("txtThreshold2Stop") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Red")> _
        Public Property txtThreshold2Color() As Global.System.Drawing.Color
            Get
                Return CType(Me("txtThreshold2Color"), Global.System.Drawing.Color)
            End Get
            Set(value As Global.System.Drawing.Color)
                Me("txtThreshold2Color") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("40")> _
        Public Property txtGlossiness() As Single
            Get
                Return CType(Me("txtGlossiness"), Single)
            End Get
            Set(value As Single)
                Me("txtGlossiness") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property txtDialText() As String
            Get
                Return CType(Me("txtDialText"), String)
            End Get
            Set(value As String)
                Me("txtDialText") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property mtbWindowStartPosX() As String
            Get
                Return CType(Me("mtbWindowStartPosX"), String)
            End Get
            Set(value As String)
                Me("mtbWindowStartPosX") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property mtbWindowStartPosY() As String
            Get
                Return CType(Me("mtbWindowStartPosY"), String)
            End Get
            Set(value As String)
                Me("mtbWindowStartPosY") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("745")> _
        Public Property intWidth() As Integer
            Get
                Return CType(Me("intWidth"), Integer)
            End Get
            Set(value As Integer)
                Me("intWidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("745")> _
        Public Property intHeight() As Integer
            Get
                Return CType(Me("intHeight"), Integer)
            End Get
            Set(value As Integer)
                Me("intHeight") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cobRS232Port() As String
            Get
                Return CType(Me("cobRS232Port"), String)
            End Get
            Set(value As String)
                Me("cobRS232Port") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("None")> _
        Public Property cobParity() As String
            Get
                Return CType(Me("cobParity"), String)
            End Get
            Set(value As String)
                Me("cobParity") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("19200")> _
        Public Property cobBaudrate() As String
            Get
                Return CType(Me("cobBaudrate"), String)
            End Get
            Set(value As String)
                Me("cobBaudrate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("8")> _
        Public Property cobDataBits() As String
            Get
                Return CType(Me("cobDataBits"), String)
            End Get
            Set(value As String)
                Me("cobDataBits") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property cobStopBits() As String
            Get
                Return CType(Me("cobStopBits"), String)
            End Get
            Set(value As String)
                Me("cobStopBits") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("240")> _
        Public Property intChartCounter() As Integer
            Get
                Return CType(Me("intChartCounter"), Integer)
            End Get
            Set(value As Integer)
                Me("intChartCounter") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("3 min")> _
        Public Property cobChartTime() As String
            Get
                Return CType(Me("cobChartTime"), String)
            End Get
            Set(value As String)
                Me("cobChartTime") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.Strom.My.MySettings
            Get
                Return Global.Strom.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
