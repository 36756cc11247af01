<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.LableTreiber_installieren = New System.Windows.Forms.Label
        Me.LabelULFAnleitung = New System.Windows.Forms.Label
        Me.LabelPfuschinstallieren = New System.Windows.Forms.Label
        Me.LabelZSP = New System.Windows.Forms.Label
        Me.LabelZCS = New System.Windows.Forms.Label
        Me.LabelPFuSchAnleitung = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LableTreiber_installieren
        '
        Me.LableTreiber_installieren.AutoSize = True
        Me.LableTreiber_installieren.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.LableTreiber_installieren.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LableTreiber_installieren.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LableTreiber_installieren.Location = New System.Drawing.Point(90, 153)
        Me.LableTreiber_installieren.Name = "LableTreiber_installieren"
        Me.LableTreiber_installieren.Size = New System.Drawing.Size(131, 19)
        Me.LableTreiber_installieren.TabIndex = 6
        Me.LableTreiber_installieren.Text = "Treiber installieren"
        '
        'LabelULFAnleitung
        '
        Me.LabelULFAnleitung.AutoSize = True
        Me.LabelULFAnleitung.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.LabelULFAnleitung.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelULFAnleitung.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelULFAnleitung.Location = New System.Drawing.Point(345, 153)
        Me.LabelULFAnleitung.Name = "LabelULFAnleitung"
        Me.LabelULFAnleitung.Size = New System.Drawing.Size(173, 19)
        Me.LabelULFAnleitung.TabIndex = 6
        Me.LabelULFAnleitung.Text = "MXULF Betriebsanleitung"
        '
        'LabelPfuschinstallieren
        '
        Me.LabelPfuschinstallieren.AutoSize = True
        Me.LabelPfuschinstallieren.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.LabelPfuschinstallieren.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelPfuschinstallieren.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPfuschinstallieren.Location = New System.Drawing.Point(90, 182)
        Me.LabelPfuschinstallieren.Name = "LabelPfuschinstallieren"
        Me.LabelPfuschinstallieren.Size = New System.Drawing.Size(143, 19)
        Me.LabelPfuschinstallieren.TabIndex = 7
        Me.LabelPfuschinstallieren.Text = "P.F.u.Sch. installieren"
        '
        'LabelZSP
        '
        Me.LabelZSP.AutoSize = True
        Me.LabelZSP.BackColor = System.Drawing.Color.White
        Me.LabelZSP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelZSP.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZSP.Location = New System.Drawing.Point(90, 210)
        Me.LabelZSP.Name = "LabelZSP"
        Me.LabelZSP.Size = New System.Drawing.Size(109, 19)
        Me.LabelZSP.TabIndex = 7
        Me.LabelZSP.Text = "ZSP installieren"
        '
        'LabelZCS
        '
        Me.LabelZCS.AutoSize = True
        Me.LabelZCS.BackColor = System.Drawing.Color.White
        Me.LabelZCS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelZCS.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZCS.Location = New System.Drawing.Point(90, 238)
        Me.LabelZCS.Name = "LabelZCS"
        Me.LabelZCS.Size = New System.Drawing.Size(110, 19)
        Me.LabelZCS.TabIndex = 8
        Me.LabelZCS.Text = "ZCS installieren"
        '
        'LabelPFuSchAnleitung
        '
        Me.LabelPFuSchAnleitung.AutoSize = True
        Me.LabelPFuSchAnleitung.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.LabelPFuSchAnleitung.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelPFuSchAnleitung.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPFuSchAnleitung.Location = New System.Drawing.Point(345, 182)
        Me.LabelPFuSchAnleitung.Name = "LabelPFuSchAnleitung"
        Me.LabelPFuSchAnleitung.Size = New System.Drawing.Size(211, 19)
        Me.LabelPFuSchAnleitung.TabIndex = 11
        Me.LabelPFuSchAnleitung.Text = "P.F.u.Sch. Installationsanleitung"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(12, 323)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(68, 61)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 12
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.uksmall
        Me.PictureBox3.Location = New System.Drawing.Point(62, 12)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(45, 27)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 10
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.desmall
        Me.PictureBox2.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(45, 27)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.splashscreen_hintergrund_DE
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(651, 396)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.Flag_of_France_hor
        Me.PictureBox5.Location = New System.Drawing.Point(113, 12)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(45, 27)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 13
        Me.PictureBox5.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(651, 396)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.LabelPFuSchAnleitung)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.LabelZCS)
        Me.Controls.Add(Me.LabelZSP)
        Me.Controls.Add(Me.LabelPfuschinstallieren)
        Me.Controls.Add(Me.LabelULFAnleitung)
        Me.Controls.Add(Me.LableTreiber_installieren)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Talroto Elektronik"
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LableTreiber_installieren As System.Windows.Forms.Label
    Friend WithEvents LabelULFAnleitung As System.Windows.Forms.Label
    Friend WithEvents LabelPfuschinstallieren As System.Windows.Forms.Label
    Friend WithEvents LabelZSP As System.Windows.Forms.Label
    Friend WithEvents LabelZCS As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelPFuSchAnleitung As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox

End Class
