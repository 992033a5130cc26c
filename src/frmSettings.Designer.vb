<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ListSettings = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'ListSettings
        '
        Me.ListSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListSettings.FormattingEnabled = True
        Me.ListSettings.HorizontalScrollbar = True
        Me.ListSettings.Name = "ListSettings"
        Me.ListSettings.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.ListSettings.TabIndex = 0
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 480)
        Me.Controls.Add(Me.ListSettings)
        Me.Name = "frmSettings"
        Me.Text = "Settings"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListSettings As System.Windows.Forms.ListBox
End Class
