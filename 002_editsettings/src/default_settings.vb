''' <summary>
''' Defaults of the setting groups whose tabs are still disabled; Form1_Load writes a group's
''' defaults when its flag under "Basics" reads back empty.
''' </summary>
Public Class default_settings
    Public Shared Sub general()
        registry_x86.registry.AddParameter("general", "state", "<DISABLED>")
    End Sub

    Public Shared Sub sqf()
        registry_x86.registry.AddParameter("sqf", "state", "<DISABLED>")
    End Sub

    Public Shared Sub cfg()
        registry_x86.registry.AddParameter("cfg", "state", "<DISABLED>")
    End Sub

    Public Shared Sub rpt()
        registry_x86.registry.AddParameter("rpt", "state", "<DISABLED>")
    End Sub

    Public Shared Sub widget()
        registry_x86.registry.AddParameter("widget", "state", "<DISABLED>")
    End Sub
End Class
