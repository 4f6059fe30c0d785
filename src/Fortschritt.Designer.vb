<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fortschritt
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
        Me.LB_Fortschritt_Datei = New System.Windows.Forms.Label
        Me.Fortschrittsbalken = New System.Windows.Forms.ProgressBar
        Me.BTN_Abbrechen = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LB_Fortschritt_Datei
        '
        Me.LB_Fortschritt_Datei.Location = New System.Drawing.Point(12, 9)
        Me.LB_Fortschritt_Datei.Name = "LB_Fortschritt_Datei"
        Me.LB_Fortschritt_Datei.Size = New System.Drawing.Size(396, 23)
        Me.LB_Fortschritt_Datei.TabIndex = 0
        '
        'Fortschrittsbalken
        '
        Me.Fortschrittsbalken.Location = New System.Drawing.Point(12, 38)
        Me.Fortschrittsbalken.Name = "Fortschrittsbalken"
        Me.Fortschrittsbalken.Size = New System.Drawing.Size(396, 23)
        Me.Fortschrittsbalken.TabIndex = 1
        '
        'BTN_Abbrechen
        '
        Me.BTN_Abbrechen.Location = New System.Drawing.Point(146, 73)
        Me.BTN_Abbrechen.Name = "BTN_Abbrechen"
        Me.BTN_Abbrechen.Size = New System.Drawing.Size(128, 29)
        Me.BTN_Abbrechen.TabIndex = 2
        Me.BTN_Abbrechen.Text = "Abbrechen"
        Me.BTN_Abbrechen.UseVisualStyleBackColor = True
        '
        'Fortschritt
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(420, 114)
        Me.Controls.Add(Me.BTN_Abbrechen)
        Me.Controls.Add(Me.Fortschrittsbalken)
        Me.Controls.Add(Me.LB_Fortschritt_Datei)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Fortschritt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "m2t-Import ..."
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LB_Fortschritt_Datei As System.Windows.Forms.Label
    Friend WithEvents Fortschrittsbalken As System.Windows.Forms.ProgressBar
    Friend WithEvents BTN_Abbrechen As System.Windows.Forms.Button

End Class
