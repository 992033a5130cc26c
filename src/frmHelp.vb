''' <summary>
''' Shows the help pages in an embedded WebBrowser. It opens the index page on load, and when a tree
''' node is selected it navigates to the HTML file mapped to that node's name. All pages sit in a
''' help folder under the application base directory.
''' </summary>
Public Class frmHelp

    Public Function App_Path() As String
        ' BaseDirectory normally ends with a path separator, which is why the relative "help\..."
        ' paths are appended directly.
        Return System.AppDomain.CurrentDomain.BaseDirectory
    End Function

    Private Sub frmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WebBrowser1.Navigate(App_Path() + "help\index.html")

    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' Node names not listed here leave the current page displayed.
        If e.Node.Name = "Node0" Then
            WebBrowser1.Navigate(App_Path() + "help\index.html")
        ElseIf e.Node.Name = "Node3" Then
            WebBrowser1.Navigate(App_Path() + "help\software.html")
        ElseIf e.Node.Name = "Node1" Then
            WebBrowser1.Navigate(App_Path() + "help\hardware.html")
        ElseIf e.Node.Name = "Node5" Then
            WebBrowser1.Navigate(App_Path() + "help\run.html")
        ElseIf e.Node.Name = "Node4" Then
            WebBrowser1.Navigate(App_Path() + "help\initial.html")
        ElseIf e.Node.Name = "Node6" Then
            WebBrowser1.Navigate(App_Path() + "help\options.html")
        ElseIf e.Node.Name = "Node7" Then
            WebBrowser1.Navigate(App_Path() + "help\troubleshoot.html")
        End If

    End Sub
End Class
