Partial Class FormMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents LabelCategories As System.Windows.Forms.Label
    Friend WithEvents ListBoxCategories As System.Windows.Forms.ListBox
    Friend WithEvents ButtonManageCategories As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LabelCategories = New System.Windows.Forms.Label
        Me.ListBoxCategories = New System.Windows.Forms.ListBox
        Me.ButtonManageCategories = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LabelCategories
        '
        Me.LabelCategories.Location = New System.Drawing.Point(24, 16)
        Me.LabelCategories.Name = "LabelCategories"
        Me.LabelCategories.Size = New System.Drawing.Size(176, 23)
        Me.LabelCategories.TabIndex = 0
        Me.LabelCategories.Text = "Categories:"
        '
        'ListBoxCategories
        '
        Me.ListBoxCategories.Location = New System.Drawing.Point(24, 40)
        Me.ListBoxCategories.Name = "ListBoxCategories"
        Me.ListBoxCategories.Size = New System.Drawing.Size(176, 199)
        Me.ListBoxCategories.TabIndex = 1
        '
        'ButtonManageCategories
        '
        Me.ButtonManageCategories.Location = New System.Drawing.Point(224, 40)
        Me.ButtonManageCategories.Name = "ButtonManageCategories"
        Me.ButtonManageCategories.Size = New System.Drawing.Size(120, 23)
        Me.ButtonManageCategories.TabIndex = 2
        Me.ButtonManageCategories.Text = "Manage Categories"
        '
        'FormMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(368, 264)
        Me.Controls.Add(Me.ButtonManageCategories)
        Me.Controls.Add(Me.ListBoxCategories)
        Me.Controls.Add(Me.LabelCategories)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "My Wallet v1.4"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
