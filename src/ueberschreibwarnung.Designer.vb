<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ueberschreibwarnung
    Inherits System.Windows.Forms.Form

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
        Me.LB_dateivorhanden = New System.Windows.Forms.Label
        Me.BTN_Ueberschreiben = New System.Windows.Forms.Button
        Me.BTN_Umbenennen = New System.Windows.Forms.Button
        Me.BTN_AlleUmbenennen = New System.Windows.Forms.Button
        Me.BTN_Ueberspringen = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LB_dateivorhanden
        '
        Me.LB_dateivorhanden.Location = New System.Drawing.Point(12, 9)
        Me.LB_dateivorhanden.Name = "LB_dateivorhanden"
        Me.LB_dateivorhanden.Size = New System.Drawing.Size(556, 100)
        Me.LB_dateivorhanden.TabIndex = 0
        Me.LB_dateivorhanden.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Ueberschreiben
        '
        Me.BTN_Ueberschreiben.Location = New System.Drawing.Point(12, 120)
        Me.BTN_Ueberschreiben.Name = "BTN_Ueberschreiben"
        Me.BTN_Ueberschreiben.Size = New System.Drawing.Size(128, 29)
        Me.BTN_Ueberschreiben.TabIndex = 1
        Me.BTN_Ueberschreiben.Text = "Überschreiben"
        Me.BTN_Ueberschreiben.UseVisualStyleBackColor = True
        '
        'BTN_Umbenennen
        '
        Me.BTN_Umbenennen.Location = New System.Drawing.Point(154, 120)
        Me.BTN_Umbenennen.Name = "BTN_Umbenennen"
        Me.BTN_Umbenennen.Size = New System.Drawing.Size(128, 29)
        Me.BTN_Umbenennen.TabIndex = 2
        Me.BTN_Umbenennen.Text = "Umbenennen"
        Me.BTN_Umbenennen.UseVisualStyleBackColor = True
        '
        'BTN_AlleUmbenennen
        '
        Me.BTN_AlleUmbenennen.Location = New System.Drawing.Point(296, 120)
        Me.BTN_AlleUmbenennen.Name = "BTN_AlleUmbenennen"
        Me.BTN_AlleUmbenennen.Size = New System.Drawing.Size(128, 29)
        Me.BTN_AlleUmbenennen.TabIndex = 3
        Me.BTN_AlleUmbenennen.Text = "Alle umbenennen"
        Me.BTN_AlleUmbenennen.UseVisualStyleBackColor = True
        '
        'BTN_Ueberspringen
        '
        Me.BTN_Ueberspringen.Location = New System.Drawing.Point(438, 120)
        Me.BTN_Ueberspringen.Name = "BTN_Ueberspringen"
        Me.BTN_Ueberspringen.Size = New System.Drawing.Size(128, 29)
        Me.BTN_Ueberspringen.TabIndex = 4
        Me.BTN_Ueberspringen.Text = "Überspringen"
        Me.BTN_Ueberspringen.UseVisualStyleBackColor = True
        '
        'ueberschreibwarnung
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(580, 161)
        Me.Controls.Add(Me.BTN_Ueberspringen)
        Me.Controls.Add(Me.BTN_AlleUmbenennen)
        Me.Controls.Add(Me.BTN_Umbenennen)
        Me.Controls.Add(Me.BTN_Ueberschreiben)
        Me.Controls.Add(Me.LB_dateivorhanden)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ueberschreibwarnung"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Datei existiert schon"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LB_dateivorhanden As System.Windows.Forms.Label
    Friend WithEvents BTN_Ueberschreiben As System.Windows.Forms.Button
    Friend WithEvents BTN_Umbenennen As System.Windows.Forms.Button
    Friend WithEvents BTN_AlleUmbenennen As System.Windows.Forms.Button
    Friend WithEvents BTN_Ueberspringen As System.Windows.Forms.Button

End Class
