<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0")> _
Friend Class aCommands

	Private Shared resourceMan As Global.System.Resources.ResourceManager

	Private Shared resourceCulture As Global.System.Globalization.CultureInfo

	<Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	Friend Sub New()
		MyBase.New()
	End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
	Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
		Get
			If Object.ReferenceEquals(resourceMan, Nothing) Then
				Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("GALTEVAN.aCommands", GetType(aCommands).Assembly)
				resourceMan = temp
			End If
			Return resourceMan
		End Get
	End Property

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
	Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
		Get
			Return resourceCulture
		End Get
		Set(value As Global.System.Globalization.CultureInfo)
			resourceCulture = value
		End Set
	End Property

	Friend Shared ReadOnly Property MyCommandLocal() As String
		Get
			Return ResourceManager.GetString("MyCommandLocal", resourceCulture)
		End Get
	End Property

    Friend Shared ReadOnly Property MyLispFunctionLocal() As String
        Get
            Return ResourceManager.GetString("MyLispFunctionLocal", resourceCulture)
        End Get
    End Property

	Friend Shared ReadOnly Property MyPickFirstLocal() As String
		Get
			Return ResourceManager.GetString("MyPickFirstLocal", resourceCulture)
		End Get
	End Property

    Friend Shared ReadOnly Property MySessionCmdLocal() As String
        Get
            Return ResourceManager.GetString("MySessionCmdLocal", resourceCulture)
        End Get
    End Property
End Class
