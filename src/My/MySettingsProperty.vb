Namespace My

    ''' <summary>
    '''  Module used to define the properties that are available in the My Namespace for Settings.
    ''' </summary>
    ''' <remarks></remarks>
    <Global.Microsoft.VisualBasic.HideModuleName(), _
     Global.System.Diagnostics.DebuggerNonUserCode()> _
    Module MySettingsProperty

        ''' <summary>
        ''' Project code may never call Settings, so the uncalled-private-code analysis warning is
        ''' suppressed here.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
        Friend ReadOnly Property Settings() As Global.XgMaterialAudit.My.MySettings
            Get
                Return Global.XgMaterialAudit.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
