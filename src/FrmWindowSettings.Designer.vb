<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmWindowSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Lbl_X = New Label()
        Txt_X = New TextBox()
        Lbl_Y = New Label()
        Txt_Y = New TextBox()
        Lbl_Width = New Label()
        Txt_Width = New TextBox()
        Lbl_Height = New Label()
        Txt_Height = New TextBox()
        Btn_SaveSettings = New Button()
        Btn_CancelSettings = New Button()
        SuspendLayout()
        ' 
        ' Lbl_X
        ' 
        Lbl_X.AutoSize = True
        Lbl_X.Location = New Point(86, 53)
        Lbl_X.Name = "Lbl_X"
        Lbl_X.Size = New Size(91, 25)
        Lbl_X.TabIndex = 0
        Lbl_X.Text = "X Position"
        ' 
        ' Txt_X
        ' 
        Txt_X.Location = New Point(281, 47)
        Txt_X.Name = "Txt_X"
        Txt_X.Size = New Size(150, 31)
        Txt_X.TabIndex = 1
        ' 
        ' Lbl_Y
        ' 
        Lbl_Y.AutoSize = True
        Lbl_Y.Location = New Point(87, 115)
        Lbl_Y.Name = "Lbl_Y"
        Lbl_Y.Size = New Size(90, 25)
        Lbl_Y.TabIndex = 2
        Lbl_Y.Text = "Y Position"
        ' 
        ' Txt_Y
        ' 
        Txt_Y.Location = New Point(281, 109)
        Txt_Y.Name = "Txt_Y"
        Txt_Y.Size = New Size(150, 31)
        Txt_Y.TabIndex = 3
        ' 
        ' Lbl_Width
        ' 
        Lbl_Width.AutoSize = True
        Lbl_Width.Location = New Point(87, 184)
        Lbl_Width.Name = "Lbl_Width"
        Lbl_Width.Size = New Size(131, 25)
        Lbl_Width.TabIndex = 4
        Lbl_Width.Text = "Window Width"
        ' 
        ' Txt_Width
        ' 
        Txt_Width.Location = New Point(281, 181)
        Txt_Width.Name = "Txt_Width"
        Txt_Width.Size = New Size(150, 31)
        Txt_Width.TabIndex = 5
        ' 
        ' Lbl_Height
        ' 
        Lbl_Height.AutoSize = True
        Lbl_Height.Location = New Point(87, 252)
        Lbl_Height.Name = "Lbl_Height"
        Lbl_Height.Size = New Size(136, 25)
        Lbl_Height.TabIndex = 6
        Lbl_Height.Text = "Window Height"
        ' 
        ' Txt_Height
        ' 
        Txt_Height.Location = New Point(281, 246)
        Txt_Height.Name = "Txt_Height"
        Txt_Height.Size = New Size(150, 31)
        Txt_Height.TabIndex = 7
        ' 
        ' Btn_SaveSettings
        ' 
        Btn_SaveSettings.Location = New Point(87, 337)
        Btn_SaveSettings.Name = "Btn_SaveSettings"
        Btn_SaveSettings.Size = New Size(150, 34)
        Btn_SaveSettings.TabIndex = 8
        Btn_SaveSettings.Text = "Save"
        Btn_SaveSettings.UseVisualStyleBackColor = True
        ' 
        ' Btn_CancelSettings
        ' 
        Btn_CancelSettings.Location = New Point(281, 337)
        Btn_CancelSettings.Name = "Btn_CancelSettings"
        Btn_CancelSettings.Size = New Size(150, 34)
        Btn_CancelSettings.TabIndex = 9
        Btn_CancelSettings.Text = "Cancel"
        Btn_CancelSettings.UseVisualStyleBackColor = True
        ' 
        ' FrmWindowSettings
        ' 
        AutoScaleDimensions = New SizeF(10F, 25F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(800, 450)
        Controls.Add(Btn_CancelSettings)
        Controls.Add(Btn_SaveSettings)
        Controls.Add(Txt_Height)
        Controls.Add(Lbl_Height)
        Controls.Add(Txt_Width)
        Controls.Add(Lbl_Width)
        Controls.Add(Txt_Y)
        Controls.Add(Lbl_Y)
        Controls.Add(Txt_X)
        Controls.Add(Lbl_X)
        Name = "FrmWindowSettings"
        Text = "FrmWindowSettings"
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents Lbl_X As Label
    Friend WithEvents Txt_X As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Y As Label
    Friend WithEvents Txt_Y As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Width As Label
    Friend WithEvents Txt_Width As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Height As Label
    Friend WithEvents Txt_Height As System.Windows.Forms.TextBox
    Friend WithEvents Btn_SaveSettings As Button
    Friend WithEvents Btn_CancelSettings As Button
End Class
