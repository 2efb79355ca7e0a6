''' <summary>Facts about the operating system.</summary>
Public Class cWindows

    ''' <summary>True on a 64-bit operating system (it picks the licence library to load).</summary>
    Public Shared ReadOnly Property Is64BitOperatingSystem() As Boolean
        Get
            Return Environment.Is64BitOperatingSystem
        End Get
    End Property

End Class
