''' <summary>
''' Read-only view of every My.Settings value, one line a setting, sorted by name.
''' </summary>
Public Class frmSettings

    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim names As New List(Of String)
        For Each setting As System.Configuration.SettingsProperty In My.Settings.Properties
            names.Add(setting.Name)
        Next
        names.Sort()
        For Each name As String In names
            Dim value As Object = My.Settings(name)
            ' The sensor arrays are lists; their entries are shown on the one line.
            If TypeOf value Is System.Collections.Specialized.StringCollection Then
                Dim entries As New List(Of String)
                For Each entry As String In value
                    entries.Add(entry)
                Next
                value = String.Join("; ", entries)
            End If
            ListSettings.Items.Add(name & " = " & CStr(value))
        Next
    End Sub

End Class
