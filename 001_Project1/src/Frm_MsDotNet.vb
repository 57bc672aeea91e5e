''' <summary>
''' A small form that refreshes itself on load and, when its link label is clicked, passes a fixed
''' download page address to OpenWithHost.
''' </summary>
Public Class Frm_MsDotNet

    Private Sub Frm_MsDotNet_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Refresh()
    End Sub

    Private Sub LinkLab_MSdotNET_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLab_MSdotNET.LinkClicked
        OpenWithHost("https://www.microsoft.com/en-us/download/details.aspx?id=42643")
    End Sub
End Class
