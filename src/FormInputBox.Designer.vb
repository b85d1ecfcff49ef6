Partial Class FormInputBox
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents TextBoxInput As System.Windows.Forms.TextBox
    Friend WithEvents LabelMessage As System.Windows.Forms.Label

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.ButtonOK = New System.Windows.Forms.Button
    Me.ButtonCancel = New System.Windows.Forms.Button
    Me.TextBoxInput = New System.Windows.Forms.TextBox
    Me.LabelMessage = New System.Windows.Forms.Label
    Me.SuspendLayout()
    '
    'ButtonOK
    '
    Me.ButtonOK.Location = New System.Drawing.Point(48, 88)
    Me.ButtonOK.Name = "ButtonOK"
    Me.ButtonOK.TabIndex = 2
    Me.ButtonOK.Text = "OK"
    '
    'ButtonCancel
    '
    Me.ButtonCancel.Location = New System.Drawing.Point(152, 88)
    Me.ButtonCancel.Name = "ButtonCancel"
    Me.ButtonCancel.TabIndex = 3
    Me.ButtonCancel.Text = "Cancel"
    '
    'TextBoxInput
    '
    Me.TextBoxInput.Location = New System.Drawing.Point(16, 48)
    Me.TextBoxInput.MaxLength = 32576
    Me.TextBoxInput.Name = "TextBoxInput"
    Me.TextBoxInput.Size = New System.Drawing.Size(248, 20)
    Me.TextBoxInput.TabIndex = 1
    Me.TextBoxInput.Text = ""
    '
    'LabelMessage
    '
    Me.LabelMessage.Location = New System.Drawing.Point(16, 16)
    Me.LabelMessage.Name = "LabelMessage"
    Me.LabelMessage.Size = New System.Drawing.Size(184, 23)
    Me.LabelMessage.TabIndex = 23
    Me.LabelMessage.Text = "Label1"
    '
    'FormInputBox
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.ClientSize = New System.Drawing.Size(282, 128)
    Me.ControlBox = False
    Me.Controls.Add(Me.LabelMessage)
    Me.Controls.Add(Me.TextBoxInput)
    Me.Controls.Add(Me.ButtonCancel)
    Me.Controls.Add(Me.ButtonOK)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "FormInputBox"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "My Wallet"
    Me.ResumeLayout(False)

    End Sub

End Class
