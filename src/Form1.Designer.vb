<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.btnUpdateFiles = New System.Windows.Forms.Button()
        Me.btnUninstall = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnUpdateFiles
        '
        Me.btnUpdateFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateFiles.Location = New System.Drawing.Point(55, 18)
        Me.btnUpdateFiles.Name = "btnUpdateFiles"
        Me.btnUpdateFiles.Size = New System.Drawing.Size(216, 51)
        Me.btnUpdateFiles.TabIndex = 0
        Me.btnUpdateFiles.Text = "Update Files"
        Me.btnUpdateFiles.UseVisualStyleBackColor = True
        '
        'btnUninstall
        '
        Me.btnUninstall.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUninstall.Location = New System.Drawing.Point(55, 87)
        Me.btnUninstall.Name = "btnUninstall"
        Me.btnUninstall.Size = New System.Drawing.Size(216, 51)
        Me.btnUninstall.TabIndex = 1
        Me.btnUninstall.Text = "Uninstall"
        Me.btnUninstall.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(338, 157)
        Me.Controls.Add(Me.btnUninstall)
        Me.Controls.Add(Me.btnUpdateFiles)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Form1"
        Me.Text = "Software Installer"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnUpdateFiles As System.Windows.Forms.Button
    Friend WithEvents btnUninstall As System.Windows.Forms.Button

End Class
