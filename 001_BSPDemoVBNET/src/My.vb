Namespace My

    ' Joins the settings class of Settings.Designer.vb to My.Settings.
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.BSPDemoVBNET.Settings
            Get
                Return Global.BSPDemoVBNET.Settings.Default
            End Get
        End Property
    End Module
End Namespace
