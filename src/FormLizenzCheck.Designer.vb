<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLizenzCheck
    Inherits IntraSell_Net_Base.AbstractForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TimerCheck = New System.Windows.Forms.Timer(Me.components)
        Me.UserControlLizenzCheck1 = New BelviVan.UserControlLizenzCheck()
        Me.SuspendLayout()
        '
        'TimerCheck
        '
        Me.TimerCheck.Enabled = True
        Me.TimerCheck.Interval = 300000
        '
        'UserControlLizenzCheck1
        '
        Me.UserControlLizenzCheck1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControlLizenzCheck1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserControlLizenzCheck1.Location = New System.Drawing.Point(0, 39)
        Me.UserControlLizenzCheck1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UserControlLizenzCheck1.Name = "UserControlLizenzCheck1"
        Me.UserControlLizenzCheck1.Padding = New System.Windows.Forms.Padding(2)
        Me.UserControlLizenzCheck1.Size = New System.Drawing.Size(784, 522)
        Me.UserControlLizenzCheck1.TabIndex = 0
        '
        'FormLizenzCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.ControlBox = False
        Me.Controls.Add(Me.UserControlLizenzCheck1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormLizenzCheck"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lizenz Check"
        Me.Controls.SetChildIndex(Me.UserControlLizenzCheck1, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents UserControlLizenzCheck1 As UserControlLizenzCheck
    Friend WithEvents TimerCheck As Timer
End Class
