<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateCodeSub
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DateCodeSub))
        Me.TB_Zeile1 = New System.Windows.Forms.TextBox
        Me.LB_Z1 = New System.Windows.Forms.Label
        Me.CB_Fett_Z1 = New System.Windows.Forms.CheckBox
        Me.CB_Kurs_Z1 = New System.Windows.Forms.CheckBox
        Me.CB_UNL_Z1 = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CB_Gelb_Z1 = New System.Windows.Forms.CheckBox
        Me.CB_Weiss_Z1 = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.CB_Gelb_Z2 = New System.Windows.Forms.CheckBox
        Me.CB_Weiss_Z2 = New System.Windows.Forms.CheckBox
        Me.CB_UNL_Z2 = New System.Windows.Forms.CheckBox
        Me.CB_Kurs_Z2 = New System.Windows.Forms.CheckBox
        Me.CB_Fett_Z2 = New System.Windows.Forms.CheckBox
        Me.LB_Z2 = New System.Windows.Forms.Label
        Me.TB_Zeile2 = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.CB_Gelb_Z3 = New System.Windows.Forms.CheckBox
        Me.CB_Weiss_Z3 = New System.Windows.Forms.CheckBox
        Me.CB_UNL_Z3 = New System.Windows.Forms.CheckBox
        Me.CB_Kurs_Z3 = New System.Windows.Forms.CheckBox
        Me.CB_Fett_Z3 = New System.Windows.Forms.CheckBox
        Me.LB_Z3 = New System.Windows.Forms.Label
        Me.TB_Zeile3 = New System.Windows.Forms.TextBox
        Me.BTN_Beenden = New System.Windows.Forms.Button
        Me.BTN_Speichern = New System.Windows.Forms.Button
        Me.NUD_Start_H = New System.Windows.Forms.NumericUpDown
        Me.LB_Start_H = New System.Windows.Forms.Label
        Me.NUD_Start_min = New System.Windows.Forms.NumericUpDown
        Me.LB_Start_min = New System.Windows.Forms.Label
        Me.NUD_Start_sec = New System.Windows.Forms.NumericUpDown
        Me.LB_Start_sec = New System.Windows.Forms.Label
        Me.LB_Startzeit = New System.Windows.Forms.Label
        Me.NUD_Verz_H = New System.Windows.Forms.NumericUpDown
        Me.LB_Verz_H = New System.Windows.Forms.Label
        Me.NUD_Verz_min = New System.Windows.Forms.NumericUpDown
        Me.LB_Verz_min = New System.Windows.Forms.Label
        Me.NUD_Verz_sec = New System.Windows.Forms.NumericUpDown
        Me.LB_Verz_sec = New System.Windows.Forms.Label
        Me.LB_Verz = New System.Windows.Forms.Label
        Me.NUD_Dauer_H = New System.Windows.Forms.NumericUpDown
        Me.LB_Dauer_H = New System.Windows.Forms.Label
        Me.NUD_Dauer_min = New System.Windows.Forms.NumericUpDown
        Me.LB_Dauer_min = New System.Windows.Forms.Label
        Me.NUD_Dauer_sec = New System.Windows.Forms.NumericUpDown
        Me.LB_Dauer_sec = New System.Windows.Forms.Label
        Me.LB_Dauer = New System.Windows.Forms.Label
        Me.NUD_Aktual_sec = New System.Windows.Forms.NumericUpDown
        Me.LB_Aktual_sec = New System.Windows.Forms.Label
        Me.LB_Aktualisierungsintervall = New System.Windows.Forms.Label
        Me.CB_Clock_On = New System.Windows.Forms.CheckBox
        Me.CB_NoTags = New System.Windows.Forms.CheckBox
        Me.CB_FontTagsStart = New System.Windows.Forms.CheckBox
        Me.LB_AlleZeilen = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CB_m2t_Import_on = New System.Windows.Forms.CheckBox
        Me.RB_Only_Date = New System.Windows.Forms.RadioButton
        Me.RB_Only_Clock = New System.Windows.Forms.RadioButton
        Me.RB_DateClockOne = New System.Windows.Forms.RadioButton
        Me.RB_DateClockTwo = New System.Windows.Forms.RadioButton
        Me.RB_DateCamera = New System.Windows.Forms.RadioButton
        Me.RB_CameraOnly = New System.Windows.Forms.RadioButton
        Me.Panel_m2t_Import = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.NUD_Start_H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Start_min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Start_sec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Verz_H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Verz_min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Verz_sec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Dauer_H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Dauer_min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Dauer_sec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Aktual_sec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_m2t_Import.SuspendLayout()
        Me.SuspendLayout()
        '
        'TB_Zeile1
        '
        Me.TB_Zeile1.Location = New System.Drawing.Point(97, 46)
        Me.TB_Zeile1.MaxLength = 45
        Me.TB_Zeile1.Name = "TB_Zeile1"
        Me.TB_Zeile1.Size = New System.Drawing.Size(322, 22)
        Me.TB_Zeile1.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.TB_Zeile1, "Geben Sie hier bitte die erste Zeile " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "des Untertitels ein (max. 45 Zeichen)")
        '
        'LB_Z1
        '
        Me.LB_Z1.AutoSize = True
        Me.LB_Z1.Location = New System.Drawing.Point(28, 46)
        Me.LB_Z1.Name = "LB_Z1"
        Me.LB_Z1.Size = New System.Drawing.Size(55, 17)
        Me.LB_Z1.TabIndex = 0
        Me.LB_Z1.Text = "1. Zeile"
        '
        'CB_Fett_Z1
        '
        Me.CB_Fett_Z1.AutoSize = True
        Me.CB_Fett_Z1.Location = New System.Drawing.Point(459, 47)
        Me.CB_Fett_Z1.Name = "CB_Fett_Z1"
        Me.CB_Fett_Z1.Size = New System.Drawing.Size(51, 21)
        Me.CB_Fett_Z1.TabIndex = 3
        Me.CB_Fett_Z1.Text = "Fett"
        Me.ToolTip1.SetToolTip(Me.CB_Fett_Z1, "Die Schrift-Attribute werden von vielen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Programmen nicht ausgewertet und führen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "oft zu Proble" & _
                "men, daher besser:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """ohne Font-Tags"" aktivieren.")
        Me.CB_Fett_Z1.UseVisualStyleBackColor = True
        '
        'CB_Kurs_Z1
        '
        Me.CB_Kurs_Z1.AutoSize = True
        Me.CB_Kurs_Z1.Location = New System.Drawing.Point(525, 47)
        Me.CB_Kurs_Z1.Name = "CB_Kurs_Z1"
        Me.CB_Kurs_Z1.Size = New System.Drawing.Size(66, 21)
        Me.CB_Kurs_Z1.TabIndex = 4
        Me.CB_Kurs_Z1.Text = "Kursiv"
        Me.ToolTip1.SetToolTip(Me.CB_Kurs_Z1, "Die Schrift-Attribute werden von vielen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Programmen nicht ausgewertet und führen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "oft zu Proble" & _
                "men, daher besser:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """ohne Font-Tags"" aktivieren." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CB_Kurs_Z1.UseVisualStyleBackColor = True
        '
        'CB_UNL_Z1
        '
        Me.CB_UNL_Z1.AutoSize = True
        Me.CB_UNL_Z1.Location = New System.Drawing.Point(595, 47)
        Me.CB_UNL_Z1.Name = "CB_UNL_Z1"
        Me.CB_UNL_Z1.Size = New System.Drawing.Size(112, 21)
        Me.CB_UNL_Z1.TabIndex = 5
        Me.CB_UNL_Z1.Text = "Unterstrichen"
        Me.ToolTip1.SetToolTip(Me.CB_UNL_Z1, "Die Schrift-Attribute werden von vielen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Programmen nicht ausgewertet und führen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "oft zu Proble" & _
                "men, daher besser:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """ohne Font-Tags"" aktivieren." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CB_UNL_Z1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CB_Gelb_Z1)
        Me.Panel1.Controls.Add(Me.CB_Weiss_Z1)
        Me.Panel1.Location = New System.Drawing.Point(440, 74)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(230, 31)
        Me.Panel1.TabIndex = 6
        '
        'CB_Gelb_Z1
        '
        Me.CB_Gelb_Z1.AutoSize = True
        Me.CB_Gelb_Z1.Location = New System.Drawing.Point(155, 7)
        Me.CB_Gelb_Z1.Name = "CB_Gelb_Z1"
        Me.CB_Gelb_Z1.Size = New System.Drawing.Size(57, 21)
        Me.CB_Gelb_Z1.TabIndex = 1
        Me.CB_Gelb_Z1.Text = "Gelb"
        Me.ToolTip1.SetToolTip(Me.CB_Gelb_Z1, "Die Schrift-Farb-Attribute führen bei den " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "meisten Programmen zu Problemen, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "daher besse" & _
                "r: diese Optionen nicht aktivieren." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CB_Gelb_Z1.UseVisualStyleBackColor = True
        '
        'CB_Weiss_Z1
        '
        Me.CB_Weiss_Z1.AutoSize = True
        Me.CB_Weiss_Z1.Location = New System.Drawing.Point(19, 7)
        Me.CB_Weiss_Z1.Name = "CB_Weiss_Z1"
        Me.CB_Weiss_Z1.Size = New System.Drawing.Size(60, 21)
        Me.CB_Weiss_Z1.TabIndex = 0
        Me.CB_Weiss_Z1.Text = "Weiß"
        Me.ToolTip1.SetToolTip(Me.CB_Weiss_Z1, "Die Schrift-Farb-Attribute führen bei den " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "meisten Programmen zu Problemen, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "daher besse" & _
                "r: diese Optionen nicht aktivieren." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CB_Weiss_Z1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.CB_Gelb_Z2)
        Me.Panel2.Controls.Add(Me.CB_Weiss_Z2)
        Me.Panel2.Location = New System.Drawing.Point(440, 150)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(230, 35)
        Me.Panel2.TabIndex = 11
        '
        'CB_Gelb_Z2
        '
        Me.CB_Gelb_Z2.AutoSize = True
        Me.CB_Gelb_Z2.Location = New System.Drawing.Point(155, 11)
        Me.CB_Gelb_Z2.Name = "CB_Gelb_Z2"
        Me.CB_Gelb_Z2.Size = New System.Drawing.Size(57, 21)
        Me.CB_Gelb_Z2.TabIndex = 1
        Me.CB_Gelb_Z2.Text = "Gelb"
        Me.ToolTip1.SetToolTip(Me.CB_Gelb_Z2, "Die Schrift-Farb-Attribute führen bei den " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "meisten Programmen zu Problemen, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "daher besse" & _
                "r: diese Optionen nicht aktivieren." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CB_Gelb_Z2.UseVisualStyleBackColor = True
        '
        'CB_Weiss_Z2
        '
        Me.CB_Weiss_Z2.AutoSize = True
        Me.CB_Weiss_Z2.Location = New System.Drawing.Point(19, 11)
        Me.CB_Weiss_Z2.Name = "CB_Weiss_Z2"
        Me.CB_Weiss_Z2.Size = New System.Drawing.Size(60, 21)
        Me.CB_Weiss_Z2.TabIndex = 0
        Me.CB_Weiss_Z2.Text = "Weiß"
        Me.ToolTip1.SetToolTip(Me.CB_Weiss_Z2, "Die Schrift-Farb-Attribute führen bei den " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "meisten Programmen zu Problemen, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "daher besse" & _
                "r: diese Optionen nicht aktivieren." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CB_Weiss_Z2.UseVisualStyleBackColor = True
        '
        'CB_UNL_Z2
        '
        Me.CB_UNL_Z2.AutoSize = True
        Me.CB_UNL_Z2.Location = New System.Drawing.Point(595, 127)
        Me.CB_UNL_Z2.Name = "CB_UNL_Z2"
        Me.CB_UNL_Z2.Size = New System.Drawing.Size(112, 21)
        Me.CB_UNL_Z2.TabIndex = 10
        Me.CB_UNL_Z2.Text = "Unterstrichen"
        Me.ToolTip1.SetToolTip(Me.CB_UNL_Z2, "Die Schrift-Attribute werden von vielen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Programmen nicht ausgewertet und führen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "oft zu Proble" & _
                "men, daher besser:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """ohne Font-Tags"" aktivieren." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CB_UNL_Z2.UseVisualStyleBackColor = True
        '
        'CB_Kurs_Z2
        '
        Me.CB_Kurs_Z2.AutoSize = True
        Me.CB_Kurs_Z2.Location = New System.Drawing.Point(525, 127)
        Me.CB_Kurs_Z2.Name = "CB_Kurs_Z2"
        Me.CB_Kurs_Z2.Size = New System.Drawing.Size(66, 21)
        Me.CB_Kurs_Z2.TabIndex = 9
        Me.CB_Kurs_Z2.Text = "Kursiv"
        Me.ToolTip1.SetToolTip(Me.CB_Kurs_Z2, "Die Schrift-Attribute werden von vielen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Programmen nicht ausgewertet und führen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "oft zu Proble" & _
                "men, daher besser:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """ohne Font-Tags"" aktivieren." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CB_Kurs_Z2.UseVisualStyleBackColor = True
        '
        'CB_Fett_Z2
        '
        Me.CB_Fett_Z2.AutoSize = True
        Me.CB_Fett_Z2.Location = New System.Drawing.Point(459, 127)
        Me.CB_Fett_Z2.Name = "CB_Fett_Z2"
        Me.CB_Fett_Z2.Size = New System.Drawing.Size(51, 21)
        Me.CB_Fett_Z2.TabIndex = 8
        Me.CB_Fett_Z2.Text = "Fett"
        Me.ToolTip1.SetToolTip(Me.CB_Fett_Z2, "Die Schrift-Attribute werden von vielen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Programmen nicht ausgewertet und führen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "oft zu Proble" & _
                "men, daher besser:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """ohne Font-Tags"" aktivieren." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CB_Fett_Z2.UseVisualStyleBackColor = True
        '
        'LB_Z2
        '
        Me.LB_Z2.AutoSize = True
        Me.LB_Z2.Location = New System.Drawing.Point(28, 126)
        Me.LB_Z2.Name = "LB_Z2"
        Me.LB_Z2.Size = New System.Drawing.Size(55, 17)
        Me.LB_Z2.TabIndex = 7
        Me.LB_Z2.Text = "2. Zeile"
        '
        'TB_Zeile2
        '
        Me.TB_Zeile2.Location = New System.Drawing.Point(97, 126)
        Me.TB_Zeile2.MaxLength = 45
        Me.TB_Zeile2.Name = "TB_Zeile2"
        Me.TB_Zeile2.Size = New System.Drawing.Size(322, 22)
        Me.TB_Zeile2.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.TB_Zeile2, "Geben Sie hier bitte die zweite Zeile " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "des Untertitels ein (max. 45 Zeichen)")
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.CB_Gelb_Z3)
        Me.Panel3.Controls.Add(Me.CB_Weiss_Z3)
        Me.Panel3.Location = New System.Drawing.Point(440, 230)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(230, 36)
        Me.Panel3.TabIndex = 16
        '
        'CB_Gelb_Z3
        '
        Me.CB_Gelb_Z3.AutoSize = True
        Me.CB_Gelb_Z3.Location = New System.Drawing.Point(155, 12)
        Me.CB_Gelb_Z3.Name = "CB_Gelb_Z3"
        Me.CB_Gelb_Z3.Size = New System.Drawing.Size(57, 21)
        Me.CB_Gelb_Z3.TabIndex = 1
        Me.CB_Gelb_Z3.Text = "Gelb"
        Me.ToolTip1.SetToolTip(Me.CB_Gelb_Z3, "Die Schrift-Farb-Attribute führen bei den " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "meisten Programmen zu Problemen, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "daher besse" & _
                "r: diese Optionen nicht aktivieren." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CB_Gelb_Z3.UseVisualStyleBackColor = True
        '
        'CB_Weiss_Z3
        '
        Me.CB_Weiss_Z3.AutoSize = True
        Me.CB_Weiss_Z3.Location = New System.Drawing.Point(19, 12)
        Me.CB_Weiss_Z3.Name = "CB_Weiss_Z3"
        Me.CB_Weiss_Z3.Size = New System.Drawing.Size(60, 21)
        Me.CB_Weiss_Z3.TabIndex = 0
        Me.CB_Weiss_Z3.Text = "Weiß"
        Me.ToolTip1.SetToolTip(Me.CB_Weiss_Z3, "Die Schrift-Farb-Attribute führen bei den " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "meisten Programmen zu Problemen, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "daher besse" & _
                "r: diese Optionen nicht aktivieren." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CB_Weiss_Z3.UseVisualStyleBackColor = True
        '
        'CB_UNL_Z3
        '
        Me.CB_UNL_Z3.AutoSize = True
        Me.CB_UNL_Z3.Location = New System.Drawing.Point(595, 207)
        Me.CB_UNL_Z3.Name = "CB_UNL_Z3"
        Me.CB_UNL_Z3.Size = New System.Drawing.Size(112, 21)
        Me.CB_UNL_Z3.TabIndex = 15
        Me.CB_UNL_Z3.Text = "Unterstrichen"
        Me.ToolTip1.SetToolTip(Me.CB_UNL_Z3, "Die Schrift-Attribute werden von vielen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Programmen nicht ausgewertet und führen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "oft zu Proble" & _
                "men, daher besser:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """ohne Font-Tags"" aktivieren." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CB_UNL_Z3.UseVisualStyleBackColor = True
        '
        'CB_Kurs_Z3
        '
        Me.CB_Kurs_Z3.AutoSize = True
        Me.CB_Kurs_Z3.Location = New System.Drawing.Point(525, 207)
        Me.CB_Kurs_Z3.Name = "CB_Kurs_Z3"
        Me.CB_Kurs_Z3.Size = New System.Drawing.Size(66, 21)
        Me.CB_Kurs_Z3.TabIndex = 14
        Me.CB_Kurs_Z3.Text = "Kursiv"
        Me.ToolTip1.SetToolTip(Me.CB_Kurs_Z3, "Die Schrift-Attribute werden von vielen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Programmen nicht ausgewertet und führen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "oft zu Proble" & _
                "men, daher besser:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """ohne Font-Tags"" aktivieren." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CB_Kurs_Z3.UseVisualStyleBackColor = True
        '
        'CB_Fett_Z3
        '
        Me.CB_Fett_Z3.AutoSize = True
        Me.CB_Fett_Z3.Location = New System.Drawing.Point(459, 207)
        Me.CB_Fett_Z3.Name = "CB_Fett_Z3"
        Me.CB_Fett_Z3.Size = New System.Drawing.Size(51, 21)
        Me.CB_Fett_Z3.TabIndex = 13
        Me.CB_Fett_Z3.Text = "Fett"
        Me.ToolTip1.SetToolTip(Me.CB_Fett_Z3, "Die Schrift-Attribute werden von vielen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Programmen nicht ausgewertet und führen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "oft zu Proble" & _
                "men, daher besser:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """ohne Font-Tags"" aktivieren." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CB_Fett_Z3.UseVisualStyleBackColor = True
        '
        'LB_Z3
        '
        Me.LB_Z3.AutoSize = True
        Me.LB_Z3.Location = New System.Drawing.Point(28, 206)
        Me.LB_Z3.Name = "LB_Z3"
        Me.LB_Z3.Size = New System.Drawing.Size(55, 17)
        Me.LB_Z3.TabIndex = 13
        Me.LB_Z3.Text = "3. Zeile"
        '
        'TB_Zeile3
        '
        Me.TB_Zeile3.Location = New System.Drawing.Point(97, 206)
        Me.TB_Zeile3.MaxLength = 37
        Me.TB_Zeile3.Name = "TB_Zeile3"
        Me.TB_Zeile3.Size = New System.Drawing.Size(265, 22)
        Me.TB_Zeile3.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.TB_Zeile3, "Geben Sie hier bitte die dritte Zeile " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "des Untertitels ein (max. 32 Zeichen)")
        '
        'BTN_Beenden
        '
        Me.BTN_Beenden.Location = New System.Drawing.Point(635, 529)
        Me.BTN_Beenden.Name = "BTN_Beenden"
        Me.BTN_Beenden.Size = New System.Drawing.Size(128, 29)
        Me.BTN_Beenden.TabIndex = 31
        Me.BTN_Beenden.Text = "Beenden"
        Me.BTN_Beenden.UseVisualStyleBackColor = True
        '
        'BTN_Speichern
        '
        Me.BTN_Speichern.Location = New System.Drawing.Point(482, 529)
        Me.BTN_Speichern.Name = "BTN_Speichern"
        Me.BTN_Speichern.Size = New System.Drawing.Size(128, 29)
        Me.BTN_Speichern.TabIndex = 30
        Me.BTN_Speichern.Text = "Speichern"
        Me.BTN_Speichern.UseVisualStyleBackColor = True
        '
        'NUD_Start_H
        '
        Me.NUD_Start_H.Location = New System.Drawing.Point(156, 346)
        Me.NUD_Start_H.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NUD_Start_H.Name = "NUD_Start_H"
        Me.NUD_Start_H.Size = New System.Drawing.Size(42, 22)
        Me.NUD_Start_H.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.NUD_Start_H, "Um wieviel Uhr haben Sie die" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Aufnahme gestartet?")
        '
        'LB_Start_H
        '
        Me.LB_Start_H.AutoSize = True
        Me.LB_Start_H.Location = New System.Drawing.Point(154, 325)
        Me.LB_Start_H.Name = "LB_Start_H"
        Me.LB_Start_H.Size = New System.Drawing.Size(53, 17)
        Me.LB_Start_H.TabIndex = 2
        Me.LB_Start_H.Text = "Stunde"
        '
        'NUD_Start_min
        '
        Me.NUD_Start_min.Location = New System.Drawing.Point(206, 346)
        Me.NUD_Start_min.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NUD_Start_min.Name = "NUD_Start_min"
        Me.NUD_Start_min.Size = New System.Drawing.Size(42, 22)
        Me.NUD_Start_min.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.NUD_Start_min, "Um wieviel Uhr haben Sie die" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Aufnahme gestartet?")
        '
        'LB_Start_min
        '
        Me.LB_Start_min.AutoSize = True
        Me.LB_Start_min.Location = New System.Drawing.Point(204, 325)
        Me.LB_Start_min.Name = "LB_Start_min"
        Me.LB_Start_min.Size = New System.Drawing.Size(30, 17)
        Me.LB_Start_min.TabIndex = 4
        Me.LB_Start_min.Text = "min"
        '
        'NUD_Start_sec
        '
        Me.NUD_Start_sec.Location = New System.Drawing.Point(256, 346)
        Me.NUD_Start_sec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NUD_Start_sec.Name = "NUD_Start_sec"
        Me.NUD_Start_sec.Size = New System.Drawing.Size(42, 22)
        Me.NUD_Start_sec.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.NUD_Start_sec, "Um wieviel Uhr haben Sie die" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Aufnahme gestartet?")
        '
        'LB_Start_sec
        '
        Me.LB_Start_sec.AutoSize = True
        Me.LB_Start_sec.Location = New System.Drawing.Point(254, 325)
        Me.LB_Start_sec.Name = "LB_Start_sec"
        Me.LB_Start_sec.Size = New System.Drawing.Size(30, 17)
        Me.LB_Start_sec.TabIndex = 6
        Me.LB_Start_sec.Text = "sec"
        '
        'LB_Startzeit
        '
        Me.LB_Startzeit.AutoSize = True
        Me.LB_Startzeit.Location = New System.Drawing.Point(29, 349)
        Me.LB_Startzeit.Name = "LB_Startzeit"
        Me.LB_Startzeit.Size = New System.Drawing.Size(60, 17)
        Me.LB_Startzeit.TabIndex = 9
        Me.LB_Startzeit.Text = "Startzeit"
        '
        'NUD_Verz_H
        '
        Me.NUD_Verz_H.Location = New System.Drawing.Point(155, 402)
        Me.NUD_Verz_H.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NUD_Verz_H.Name = "NUD_Verz_H"
        Me.NUD_Verz_H.Size = New System.Drawing.Size(42, 22)
        Me.NUD_Verz_H.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.NUD_Verz_H, "Falls der Untertitel nicht von" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Anfang an gezeigt werden soll," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "k" & _
                "önnen Sie hier angeben, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ab wann der Untertitel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "eingeblendet werden soll.")
        '
        'LB_Verz_H
        '
        Me.LB_Verz_H.AutoSize = True
        Me.LB_Verz_H.Location = New System.Drawing.Point(153, 381)
        Me.LB_Verz_H.Name = "LB_Verz_H"
        Me.LB_Verz_H.Size = New System.Drawing.Size(53, 17)
        Me.LB_Verz_H.TabIndex = 11
        Me.LB_Verz_H.Text = "Stunde"
        '
        'NUD_Verz_min
        '
        Me.NUD_Verz_min.Location = New System.Drawing.Point(205, 402)
        Me.NUD_Verz_min.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NUD_Verz_min.Name = "NUD_Verz_min"
        Me.NUD_Verz_min.Size = New System.Drawing.Size(42, 22)
        Me.NUD_Verz_min.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.NUD_Verz_min, "Falls der Untertitel nicht von" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Anfang an gezeigt werden soll," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "k" & _
                "önnen Sie hier angeben, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ab wann der Untertitel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "eingeblendet werden soll.")
        '
        'LB_Verz_min
        '
        Me.LB_Verz_min.AutoSize = True
        Me.LB_Verz_min.Location = New System.Drawing.Point(203, 381)
        Me.LB_Verz_min.Name = "LB_Verz_min"
        Me.LB_Verz_min.Size = New System.Drawing.Size(30, 17)
        Me.LB_Verz_min.TabIndex = 13
        Me.LB_Verz_min.Text = "min"
        '
        'NUD_Verz_sec
        '
        Me.NUD_Verz_sec.Location = New System.Drawing.Point(255, 402)
        Me.NUD_Verz_sec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NUD_Verz_sec.Name = "NUD_Verz_sec"
        Me.NUD_Verz_sec.Size = New System.Drawing.Size(42, 22)
        Me.NUD_Verz_sec.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.NUD_Verz_sec, "Falls der Untertitel nicht von" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Anfang an gezeigt werden soll," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "k" & _
                "önnen Sie hier angeben, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ab wann der Untertitel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "eingeblendet werden soll.")
        '
        'LB_Verz_sec
        '
        Me.LB_Verz_sec.AutoSize = True
        Me.LB_Verz_sec.Location = New System.Drawing.Point(253, 381)
        Me.LB_Verz_sec.Name = "LB_Verz_sec"
        Me.LB_Verz_sec.Size = New System.Drawing.Size(30, 17)
        Me.LB_Verz_sec.TabIndex = 15
        Me.LB_Verz_sec.Text = "sec"
        '
        'LB_Verz
        '
        Me.LB_Verz.AutoSize = True
        Me.LB_Verz.Location = New System.Drawing.Point(28, 405)
        Me.LB_Verz.Name = "LB_Verz"
        Me.LB_Verz.Size = New System.Drawing.Size(118, 17)
        Me.LB_Verz.TabIndex = 18
        Me.LB_Verz.Text = "Startverzögerung"
        '
        'NUD_Dauer_H
        '
        Me.NUD_Dauer_H.Location = New System.Drawing.Point(154, 458)
        Me.NUD_Dauer_H.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NUD_Dauer_H.Name = "NUD_Dauer_H"
        Me.NUD_Dauer_H.Size = New System.Drawing.Size(42, 22)
        Me.NUD_Dauer_H.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.NUD_Dauer_H, resources.GetString("NUD_Dauer_H.ToolTip"))
        '
        'LB_Dauer_H
        '
        Me.LB_Dauer_H.AutoSize = True
        Me.LB_Dauer_H.Location = New System.Drawing.Point(152, 437)
        Me.LB_Dauer_H.Name = "LB_Dauer_H"
        Me.LB_Dauer_H.Size = New System.Drawing.Size(53, 17)
        Me.LB_Dauer_H.TabIndex = 20
        Me.LB_Dauer_H.Text = "Stunde"
        '
        'NUD_Dauer_min
        '
        Me.NUD_Dauer_min.Location = New System.Drawing.Point(204, 458)
        Me.NUD_Dauer_min.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NUD_Dauer_min.Name = "NUD_Dauer_min"
        Me.NUD_Dauer_min.Size = New System.Drawing.Size(42, 22)
        Me.NUD_Dauer_min.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.NUD_Dauer_min, resources.GetString("NUD_Dauer_min.ToolTip"))
        '
        'LB_Dauer_min
        '
        Me.LB_Dauer_min.AutoSize = True
        Me.LB_Dauer_min.Location = New System.Drawing.Point(202, 437)
        Me.LB_Dauer_min.Name = "LB_Dauer_min"
        Me.LB_Dauer_min.Size = New System.Drawing.Size(30, 17)
        Me.LB_Dauer_min.TabIndex = 22
        Me.LB_Dauer_min.Text = "min"
        '
        'NUD_Dauer_sec
        '
        Me.NUD_Dauer_sec.Location = New System.Drawing.Point(254, 458)
        Me.NUD_Dauer_sec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NUD_Dauer_sec.Name = "NUD_Dauer_sec"
        Me.NUD_Dauer_sec.Size = New System.Drawing.Size(42, 22)
        Me.NUD_Dauer_sec.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.NUD_Dauer_sec, resources.GetString("NUD_Dauer_sec.ToolTip"))
        '
        'LB_Dauer_sec
        '
        Me.LB_Dauer_sec.AutoSize = True
        Me.LB_Dauer_sec.Location = New System.Drawing.Point(252, 437)
        Me.LB_Dauer_sec.Name = "LB_Dauer_sec"
        Me.LB_Dauer_sec.Size = New System.Drawing.Size(30, 17)
        Me.LB_Dauer_sec.TabIndex = 24
        Me.LB_Dauer_sec.Text = "sec"
        '
        'LB_Dauer
        '
        Me.LB_Dauer.AutoSize = True
        Me.LB_Dauer.Location = New System.Drawing.Point(27, 461)
        Me.LB_Dauer.Name = "LB_Dauer"
        Me.LB_Dauer.Size = New System.Drawing.Size(47, 17)
        Me.LB_Dauer.TabIndex = 27
        Me.LB_Dauer.Text = "Dauer"
        '
        'NUD_Aktual_sec
        '
        Me.NUD_Aktual_sec.Location = New System.Drawing.Point(253, 514)
        Me.NUD_Aktual_sec.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NUD_Aktual_sec.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_Aktual_sec.Name = "NUD_Aktual_sec"
        Me.NUD_Aktual_sec.Size = New System.Drawing.Size(42, 22)
        Me.NUD_Aktual_sec.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.NUD_Aktual_sec, "In diesem Intervall wird die Uhrzeit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in der letzten Zeile aktualisiert." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Standardwert: 1 se" & _
                "c - " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "zulässig 1- 60 sec)")
        Me.NUD_Aktual_sec.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LB_Aktual_sec
        '
        Me.LB_Aktual_sec.AutoSize = True
        Me.LB_Aktual_sec.Location = New System.Drawing.Point(251, 493)
        Me.LB_Aktual_sec.Name = "LB_Aktual_sec"
        Me.LB_Aktual_sec.Size = New System.Drawing.Size(30, 17)
        Me.LB_Aktual_sec.TabIndex = 29
        Me.LB_Aktual_sec.Text = "sec"
        '
        'LB_Aktualisierungsintervall
        '
        Me.LB_Aktualisierungsintervall.AutoSize = True
        Me.LB_Aktualisierungsintervall.Location = New System.Drawing.Point(29, 514)
        Me.LB_Aktualisierungsintervall.Name = "LB_Aktualisierungsintervall"
        Me.LB_Aktualisierungsintervall.Size = New System.Drawing.Size(109, 34)
        Me.LB_Aktualisierungsintervall.TabIndex = 30
        Me.LB_Aktualisierungsintervall.Text = "Aktualisierungs-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "intervall"
        '
        'CB_Clock_On
        '
        Me.CB_Clock_On.AutoSize = True
        Me.CB_Clock_On.Checked = True
        Me.CB_Clock_On.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Clock_On.Location = New System.Drawing.Point(31, 286)
        Me.CB_Clock_On.Name = "CB_Clock_On"
        Me.CB_Clock_On.Size = New System.Drawing.Size(197, 21)
        Me.CB_Clock_On.TabIndex = 17
        Me.CB_Clock_On.Text = "Uhrzeit in 3. Zeile einfügen"
        Me.ToolTip1.SetToolTip(Me.CB_Clock_On, "die Uhrzeit wird am Ende" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "der dritten Zeile eingefügt")
        Me.CB_Clock_On.UseVisualStyleBackColor = True
        '
        'CB_NoTags
        '
        Me.CB_NoTags.AutoSize = True
        Me.CB_NoTags.Checked = True
        Me.CB_NoTags.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_NoTags.Location = New System.Drawing.Point(459, 13)
        Me.CB_NoTags.Name = "CB_NoTags"
        Me.CB_NoTags.Size = New System.Drawing.Size(128, 21)
        Me.CB_NoTags.TabIndex = 0
        Me.CB_NoTags.Text = "ohne Font-Tags"
        Me.ToolTip1.SetToolTip(Me.CB_NoTags, resources.GetString("CB_NoTags.ToolTip"))
        Me.CB_NoTags.UseVisualStyleBackColor = True
        '
        'CB_FontTagsStart
        '
        Me.CB_FontTagsStart.AutoSize = True
        Me.CB_FontTagsStart.Location = New System.Drawing.Point(595, 13)
        Me.CB_FontTagsStart.Name = "CB_FontTagsStart"
        Me.CB_FontTagsStart.Size = New System.Drawing.Size(189, 21)
        Me.CB_FontTagsStart.TabIndex = 1
        Me.CB_FontTagsStart.Text = "Font-Tags nur am Anfang"
        Me.ToolTip1.SetToolTip(Me.CB_FontTagsStart, resources.GetString("CB_FontTagsStart.ToolTip"))
        Me.CB_FontTagsStart.UseVisualStyleBackColor = True
        '
        'LB_AlleZeilen
        '
        Me.LB_AlleZeilen.AutoSize = True
        Me.LB_AlleZeilen.ForeColor = System.Drawing.Color.Red
        Me.LB_AlleZeilen.Location = New System.Drawing.Point(721, 61)
        Me.LB_AlleZeilen.Name = "LB_AlleZeilen"
        Me.LB_AlleZeilen.Size = New System.Drawing.Size(47, 34)
        Me.LB_AlleZeilen.TabIndex = 34
        Me.LB_AlleZeilen.Text = "alle" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Zeilen"
        Me.ToolTip1.SetToolTip(Me.LB_AlleZeilen, resources.GetString("LB_AlleZeilen.ToolTip"))
        Me.LB_AlleZeilen.Visible = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 2000
        Me.ToolTip1.AutoPopDelay = 20000
        Me.ToolTip1.InitialDelay = 100
        Me.ToolTip1.ReshowDelay = 400
        Me.ToolTip1.ToolTipTitle = "Tipp:"
        '
        'CB_m2t_Import_on
        '
        Me.CB_m2t_Import_on.AutoSize = True
        Me.CB_m2t_Import_on.Location = New System.Drawing.Point(459, 286)
        Me.CB_m2t_Import_on.Name = "CB_m2t_Import_on"
        Me.CB_m2t_Import_on.Size = New System.Drawing.Size(189, 38)
        Me.CB_m2t_Import_on.TabIndex = 18
        Me.CB_m2t_Import_on.Text = "Datum und Uhrzeit aus" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "m2t-Datei(en) importieren"
        Me.ToolTip1.SetToolTip(Me.CB_m2t_Import_on, "Importiert Datum, Uhrzeit und Dauer aus" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "*.m2t-Dateien und speichert dies als " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "srt-Untertitel-Datei unter demselben" & _
                " Namen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "und in demselben Verzeichnis wie die" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "m2t-Datei(en)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mehrfachauswahl mögl" & _
                "ich")
        Me.CB_m2t_Import_on.UseVisualStyleBackColor = True
        '
        'RB_Only_Date
        '
        Me.RB_Only_Date.AutoSize = True
        Me.RB_Only_Date.Location = New System.Drawing.Point(19, 20)
        Me.RB_Only_Date.Name = "RB_Only_Date"
        Me.RB_Only_Date.Size = New System.Drawing.Size(92, 21)
        Me.RB_Only_Date.TabIndex = 0
        Me.RB_Only_Date.Text = "nur Datum"
        Me.ToolTip1.SetToolTip(Me.RB_Only_Date, "importiert nur das Datum aus" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "der oder den m2t-Dateien" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "und fügt es in der u" & _
                "ntersten" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Zeile ein")
        Me.RB_Only_Date.UseVisualStyleBackColor = True
        '
        'RB_Only_Clock
        '
        Me.RB_Only_Clock.AutoSize = True
        Me.RB_Only_Clock.Location = New System.Drawing.Point(155, 20)
        Me.RB_Only_Clock.Name = "RB_Only_Clock"
        Me.RB_Only_Clock.Size = New System.Drawing.Size(96, 21)
        Me.RB_Only_Clock.TabIndex = 1
        Me.RB_Only_Clock.Text = "nur Uhrzeit"
        Me.ToolTip1.SetToolTip(Me.RB_Only_Clock, "importiert nur die Uhrzeit aus" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "der oder den m2t-Dateien" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "und fügt diese in der unt" & _
                "ersten" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Zeile ein")
        Me.RB_Only_Clock.UseVisualStyleBackColor = True
        '
        'RB_DateClockOne
        '
        Me.RB_DateClockOne.AutoSize = True
        Me.RB_DateClockOne.Location = New System.Drawing.Point(19, 45)
        Me.RB_DateClockOne.Name = "RB_DateClockOne"
        Me.RB_DateClockOne.Size = New System.Drawing.Size(230, 21)
        Me.RB_DateClockOne.TabIndex = 2
        Me.RB_DateClockOne.Text = "Datum und Uhrzeit in einer Zeile"
        Me.ToolTip1.SetToolTip(Me.RB_DateClockOne, "importiert Datum und Uhrzeit aus" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "der oder den m2t-Dateien" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "und fügt dies in der unter" & _
                "sten" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Zeile ein")
        Me.RB_DateClockOne.UseVisualStyleBackColor = True
        '
        'RB_DateClockTwo
        '
        Me.RB_DateClockTwo.AutoSize = True
        Me.RB_DateClockTwo.Location = New System.Drawing.Point(19, 70)
        Me.RB_DateClockTwo.Name = "RB_DateClockTwo"
        Me.RB_DateClockTwo.Size = New System.Drawing.Size(237, 21)
        Me.RB_DateClockTwo.TabIndex = 3
        Me.RB_DateClockTwo.Text = "Datum und Uhrzeit untereinander"
        Me.ToolTip1.SetToolTip(Me.RB_DateClockTwo, "importiert Datum und Uhrzeit aus" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "der oder den m2t-Dateien" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "und fügt diese Dat" & _
                "en in den untersten" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Zeilen des Untertitels ein")
        Me.RB_DateClockTwo.UseVisualStyleBackColor = True
        '
        'RB_DateCamera
        '
        Me.RB_DateCamera.AutoSize = True
        Me.RB_DateCamera.Location = New System.Drawing.Point(19, 95)
        Me.RB_DateCamera.Name = "RB_DateCamera"
        Me.RB_DateCamera.Size = New System.Drawing.Size(316, 21)
        Me.RB_DateCamera.TabIndex = 4
        Me.RB_DateCamera.TabStop = True
        Me.RB_DateCamera.Text = "Datum/Uhr in Zeile 2 - Kameradaten in Zeile 3"
        Me.ToolTip1.SetToolTip(Me.RB_DateCamera, resources.GetString("RB_DateCamera.ToolTip"))
        Me.RB_DateCamera.UseVisualStyleBackColor = True
        '
        'RB_CameraOnly
        '
        Me.RB_CameraOnly.AutoSize = True
        Me.RB_CameraOnly.Location = New System.Drawing.Point(19, 120)
        Me.RB_CameraOnly.Name = "RB_CameraOnly"
        Me.RB_CameraOnly.Size = New System.Drawing.Size(136, 21)
        Me.RB_CameraOnly.TabIndex = 5
        Me.RB_CameraOnly.TabStop = True
        Me.RB_CameraOnly.Text = "nur Kameradaten"
        Me.ToolTip1.SetToolTip(Me.RB_CameraOnly, "importiert die Kameradaten" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Blende/Verschlusszeit/Gain" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SteadyShot/AutoE" & _
                "xposure" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WhiteBalance)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "aus der oder den m2t-Datei" & _
                "en" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "und fügt diese Daten in der untersten" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Zeile des Unte" & _
                "rtitels ein" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.RB_CameraOnly.UseVisualStyleBackColor = True
        '
        'Panel_m2t_Import
        '
        Me.Panel_m2t_Import.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel_m2t_Import.Controls.Add(Me.RB_CameraOnly)
        Me.Panel_m2t_Import.Controls.Add(Me.RB_DateCamera)
        Me.Panel_m2t_Import.Controls.Add(Me.RB_DateClockTwo)
        Me.Panel_m2t_Import.Controls.Add(Me.RB_DateClockOne)
        Me.Panel_m2t_Import.Controls.Add(Me.RB_Only_Clock)
        Me.Panel_m2t_Import.Controls.Add(Me.RB_Only_Date)
        Me.Panel_m2t_Import.Enabled = False
        Me.Panel_m2t_Import.Location = New System.Drawing.Point(440, 330)
        Me.Panel_m2t_Import.Name = "Panel_m2t_Import"
        Me.Panel_m2t_Import.Size = New System.Drawing.Size(340, 163)
        Me.Panel_m2t_Import.TabIndex = 29
        '
        'DateCodeSub
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(792, 568)
        Me.Controls.Add(Me.Panel_m2t_Import)
        Me.Controls.Add(Me.CB_m2t_Import_on)
        Me.Controls.Add(Me.LB_AlleZeilen)
        Me.Controls.Add(Me.CB_FontTagsStart)
        Me.Controls.Add(Me.CB_NoTags)
        Me.Controls.Add(Me.CB_Clock_On)
        Me.Controls.Add(Me.LB_Aktualisierungsintervall)
        Me.Controls.Add(Me.BTN_Speichern)
        Me.Controls.Add(Me.LB_Aktual_sec)
        Me.Controls.Add(Me.BTN_Beenden)
        Me.Controls.Add(Me.NUD_Aktual_sec)
        Me.Controls.Add(Me.LB_Dauer)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.LB_Dauer_sec)
        Me.Controls.Add(Me.CB_UNL_Z3)
        Me.Controls.Add(Me.NUD_Dauer_sec)
        Me.Controls.Add(Me.CB_Kurs_Z3)
        Me.Controls.Add(Me.LB_Dauer_min)
        Me.Controls.Add(Me.CB_Fett_Z3)
        Me.Controls.Add(Me.NUD_Dauer_min)
        Me.Controls.Add(Me.LB_Z3)
        Me.Controls.Add(Me.LB_Dauer_H)
        Me.Controls.Add(Me.TB_Zeile3)
        Me.Controls.Add(Me.NUD_Dauer_H)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.LB_Verz)
        Me.Controls.Add(Me.CB_UNL_Z2)
        Me.Controls.Add(Me.LB_Verz_sec)
        Me.Controls.Add(Me.CB_Kurs_Z2)
        Me.Controls.Add(Me.NUD_Verz_sec)
        Me.Controls.Add(Me.CB_Fett_Z2)
        Me.Controls.Add(Me.LB_Verz_min)
        Me.Controls.Add(Me.LB_Z2)
        Me.Controls.Add(Me.NUD_Verz_min)
        Me.Controls.Add(Me.TB_Zeile2)
        Me.Controls.Add(Me.LB_Verz_H)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.NUD_Verz_H)
        Me.Controls.Add(Me.CB_UNL_Z1)
        Me.Controls.Add(Me.LB_Startzeit)
        Me.Controls.Add(Me.LB_Start_sec)
        Me.Controls.Add(Me.CB_Kurs_Z1)
        Me.Controls.Add(Me.NUD_Start_sec)
        Me.Controls.Add(Me.CB_Fett_Z1)
        Me.Controls.Add(Me.LB_Start_min)
        Me.Controls.Add(Me.LB_Z1)
        Me.Controls.Add(Me.NUD_Start_min)
        Me.Controls.Add(Me.TB_Zeile1)
        Me.Controls.Add(Me.LB_Start_H)
        Me.Controls.Add(Me.NUD_Start_H)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(800, 600)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "DateCodeSub"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "DateCodeSub 2.0"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.NUD_Start_H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Start_min, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Start_sec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Verz_H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Verz_min, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Verz_sec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Dauer_H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Dauer_min, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Dauer_sec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Aktual_sec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_m2t_Import.ResumeLayout(False)
        Me.Panel_m2t_Import.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TB_Zeile1 As System.Windows.Forms.TextBox
    Friend WithEvents LB_Z1 As System.Windows.Forms.Label
    Friend WithEvents CB_Fett_Z1 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Kurs_Z1 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_UNL_Z1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CB_UNL_Z2 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Kurs_Z2 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Fett_Z2 As System.Windows.Forms.CheckBox
    Friend WithEvents LB_Z2 As System.Windows.Forms.Label
    Friend WithEvents TB_Zeile2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CB_UNL_Z3 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Kurs_Z3 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Fett_Z3 As System.Windows.Forms.CheckBox
    Friend WithEvents LB_Z3 As System.Windows.Forms.Label
    Friend WithEvents TB_Zeile3 As System.Windows.Forms.TextBox
    Friend WithEvents BTN_Beenden As System.Windows.Forms.Button
    Friend WithEvents BTN_Speichern As System.Windows.Forms.Button
    Friend WithEvents NUD_Start_H As System.Windows.Forms.NumericUpDown
    Friend WithEvents LB_Start_H As System.Windows.Forms.Label
    Friend WithEvents NUD_Start_min As System.Windows.Forms.NumericUpDown
    Friend WithEvents LB_Start_min As System.Windows.Forms.Label
    Friend WithEvents NUD_Start_sec As System.Windows.Forms.NumericUpDown
    Friend WithEvents LB_Start_sec As System.Windows.Forms.Label
    Friend WithEvents LB_Startzeit As System.Windows.Forms.Label
    Friend WithEvents NUD_Verz_H As System.Windows.Forms.NumericUpDown
    Friend WithEvents LB_Verz_H As System.Windows.Forms.Label
    Friend WithEvents NUD_Verz_min As System.Windows.Forms.NumericUpDown
    Friend WithEvents LB_Verz_min As System.Windows.Forms.Label
    Friend WithEvents NUD_Verz_sec As System.Windows.Forms.NumericUpDown
    Friend WithEvents LB_Verz_sec As System.Windows.Forms.Label
    Friend WithEvents LB_Verz As System.Windows.Forms.Label
    Friend WithEvents NUD_Dauer_H As System.Windows.Forms.NumericUpDown
    Friend WithEvents LB_Dauer_H As System.Windows.Forms.Label
    Friend WithEvents NUD_Dauer_min As System.Windows.Forms.NumericUpDown
    Friend WithEvents LB_Dauer_min As System.Windows.Forms.Label
    Friend WithEvents NUD_Dauer_sec As System.Windows.Forms.NumericUpDown
    Friend WithEvents LB_Dauer_sec As System.Windows.Forms.Label
    Friend WithEvents LB_Dauer As System.Windows.Forms.Label
    Friend WithEvents NUD_Aktual_sec As System.Windows.Forms.NumericUpDown
    Friend WithEvents LB_Aktual_sec As System.Windows.Forms.Label
    Friend WithEvents LB_Aktualisierungsintervall As System.Windows.Forms.Label
    Friend WithEvents CB_Clock_On As System.Windows.Forms.CheckBox
    Friend WithEvents CB_NoTags As System.Windows.Forms.CheckBox
    Friend WithEvents CB_FontTagsStart As System.Windows.Forms.CheckBox
    Friend WithEvents LB_AlleZeilen As System.Windows.Forms.Label
    Friend WithEvents CB_Weiss_Z1 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Gelb_Z1 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Gelb_Z2 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Weiss_Z2 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Weiss_Z3 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Gelb_Z3 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CB_m2t_Import_on As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_m2t_Import As System.Windows.Forms.Panel
    Friend WithEvents RB_Only_Clock As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Only_Date As System.Windows.Forms.RadioButton
    Friend WithEvents RB_DateClockTwo As System.Windows.Forms.RadioButton
    Friend WithEvents RB_DateClockOne As System.Windows.Forms.RadioButton
    Friend WithEvents RB_DateCamera As System.Windows.Forms.RadioButton
    Friend WithEvents RB_CameraOnly As System.Windows.Forms.RadioButton

End Class
