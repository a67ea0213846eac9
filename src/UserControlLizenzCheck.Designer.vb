<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlLizenzCheck
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.LabelErgebnis = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxUID = New System.Windows.Forms.TextBox()
        Me.Firma = New System.Windows.Forms.Label()
        Me.TextBoxFirma = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxLizenzKey = New System.Windows.Forms.TextBox()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButtonPing = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelErgebnis
        '
        Me.LabelErgebnis.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.LabelErgebnis, 2)
        Me.LabelErgebnis.Location = New System.Drawing.Point(4, 249)
        Me.LabelErgebnis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelErgebnis.Name = "LabelErgebnis"
        Me.LabelErgebnis.Size = New System.Drawing.Size(76, 20)
        Me.LabelErgebnis.TabIndex = 17
        Me.LabelErgebnis.Text = "Ergebnis:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 80)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 20)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "UID:"
        '
        'TextBoxUID
        '
        Me.TextBoxUID.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxUID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxUID.Enabled = False
        Me.TextBoxUID.Location = New System.Drawing.Point(112, 88)
        Me.TextBoxUID.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.TextBoxUID.Name = "TextBoxUID"
        Me.TextBoxUID.Size = New System.Drawing.Size(575, 26)
        Me.TextBoxUID.TabIndex = 15
        '
        'Firma
        '
        Me.Firma.AutoSize = True
        Me.Firma.Location = New System.Drawing.Point(6, 38)
        Me.Firma.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Firma.Name = "Firma"
        Me.Firma.Size = New System.Drawing.Size(53, 20)
        Me.Firma.TabIndex = 13
        Me.Firma.Text = "Firma:"
        '
        'TextBoxFirma
        '
        Me.TextBoxFirma.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxFirma.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxFirma.Enabled = False
        Me.TextBoxFirma.Location = New System.Drawing.Point(112, 46)
        Me.TextBoxFirma.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.TextBoxFirma.Name = "TextBoxFirma"
        Me.TextBoxFirma.Size = New System.Drawing.Size(575, 26)
        Me.TextBoxFirma.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 122)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 20)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Lizenzkey:"
        '
        'TextBoxLizenzKey
        '
        Me.TextBoxLizenzKey.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxLizenzKey.Location = New System.Drawing.Point(112, 130)
        Me.TextBoxLizenzKey.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.TextBoxLizenzKey.Name = "TextBoxLizenzKey"
        Me.TextBoxLizenzKey.Size = New System.Drawing.Size(575, 26)
        Me.TextBoxLizenzKey.TabIndex = 10
        '
        'LabelStatus
        '
        Me.LabelStatus.AutoSize = True
        Me.LabelStatus.Location = New System.Drawing.Point(112, 0)
        Me.LabelStatus.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(83, 20)
        Me.LabelStatus.TabIndex = 19
        Me.LabelStatus.Text = "Lizenzkey:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label3, 2)
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(4, 334)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(685, 88)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Eine Lizenz können Sie folgendermassen erwerben:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1. Bankverbindung: Fa. TALSAVIK, Hello Bank, IBAN: AT000000000000000000" &
    "00" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2. Support Nummer 0000 0000000 anrufen für Aktivierung." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ButtonPing
        '
        Me.ButtonPing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonPing.Image = My.Resources.Resources.Check48x48
        Me.ButtonPing.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonPing.Location = New System.Drawing.Point(112, 172)
        Me.ButtonPing.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.ButtonPing.Name = "ButtonPing"
        Me.ButtonPing.Size = New System.Drawing.Size(575, 69)
        Me.ButtonPing.TabIndex = 14
        Me.ButtonPing.Text = "Lizenz Prüfen"
        Me.ButtonPing.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.29582!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 84.70418!))
        Me.TableLayoutPanel1.Controls.Add(Me.LabelStatus, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelErgebnis, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBoxLizenzKey, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBoxFirma, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBoxUID, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Firma, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonPing, 1, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.04348!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 28.98551!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 28.98551!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 28.98551!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(693, 422)
        Me.TableLayoutPanel1.TabIndex = 20
        '
        'UserControlLizenzCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "UserControlLizenzCheck"
        Me.Size = New System.Drawing.Size(693, 422)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelErgebnis As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBoxUID As TextBox
    Friend WithEvents ButtonPing As Button
    Friend WithEvents Firma As Label
    Friend WithEvents TextBoxFirma As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBoxLizenzKey As TextBox
    Friend WithEvents LabelStatus As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
End Class
