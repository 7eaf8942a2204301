<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lst_veranstaltungen = New System.Windows.Forms.ListBox()
        Me.EditTextBox = New System.Windows.Forms.TextBox()
        Me.AddButton = New System.Windows.Forms.Button()
        Me.Removebtn = New System.Windows.Forms.Button()
        Me.btn_zurueck = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(16, 532)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(219, 41)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Speichern"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lst_veranstaltungen
        '
        Me.lst_veranstaltungen.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lst_veranstaltungen.FormattingEnabled = True
        Me.lst_veranstaltungen.ItemHeight = 22
        Me.lst_veranstaltungen.Location = New System.Drawing.Point(16, 62)
        Me.lst_veranstaltungen.Name = "lst_veranstaltungen"
        Me.lst_veranstaltungen.Size = New System.Drawing.Size(449, 290)
        Me.lst_veranstaltungen.Sorted = True
        Me.lst_veranstaltungen.TabIndex = 2
        '
        'EditTextBox
        '
        Me.EditTextBox.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditTextBox.Location = New System.Drawing.Point(16, 442)
        Me.EditTextBox.Multiline = True
        Me.EditTextBox.Name = "EditTextBox"
        Me.EditTextBox.Size = New System.Drawing.Size(449, 39)
        Me.EditTextBox.TabIndex = 3
        '
        'AddButton
        '
        Me.AddButton.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddButton.Location = New System.Drawing.Point(241, 487)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(224, 41)
        Me.AddButton.TabIndex = 4
        Me.AddButton.Text = "Eintrag Hinzufügen"
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'Removebtn
        '
        Me.Removebtn.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Removebtn.Location = New System.Drawing.Point(16, 487)
        Me.Removebtn.Name = "Removebtn"
        Me.Removebtn.Size = New System.Drawing.Size(219, 39)
        Me.Removebtn.TabIndex = 6
        Me.Removebtn.Text = "Eintrag Löschen"
        Me.Removebtn.UseVisualStyleBackColor = True
        '
        'btn_zurueck
        '
        Me.btn_zurueck.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_zurueck.Location = New System.Drawing.Point(241, 532)
        Me.btn_zurueck.Name = "btn_zurueck"
        Me.btn_zurueck.Size = New System.Drawing.Size(224, 41)
        Me.btn_zurueck.TabIndex = 7
        Me.btn_zurueck.Text = "Zurück zum KMP"
        Me.btn_zurueck.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(393, 24)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Aktuell gespeicherte Veranstaltungen:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 405)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(294, 24)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Veranstaltungen bearbeiten:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 355)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(369, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Die Sortierung der Einträge erfolgt autmatisch und aufsteigend."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 375)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(437, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Bitte starten Sie den KMP einmal neu, damit Änderungen geladen werden."
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 587)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_zurueck)
        Me.Controls.Add(Me.Removebtn)
        Me.Controls.Add(Me.AddButton)
        Me.Controls.Add(Me.EditTextBox)
        Me.Controls.Add(Me.lst_veranstaltungen)
        Me.Controls.Add(Me.Button1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form3"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As Button
    Friend WithEvents lst_veranstaltungen As ListBox
    Friend WithEvents EditTextBox As TextBox
    Friend WithEvents AddButton As Button
    Friend WithEvents Removebtn As Button
    Friend WithEvents btn_zurueck As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
End Class
