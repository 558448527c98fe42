<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formularz
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Formularz))
        Me.grpInput = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.pkrDataUrodzenia = New System.Windows.Forms.DateTimePicker
        Me.pkrDataObl = New System.Windows.Forms.DateTimePicker
        Me.grpInfo = New System.Windows.Forms.GroupBox
        Me.lblIntelekt = New System.Windows.Forms.Label
        Me.lblEmocje = New System.Windows.Forms.Label
        Me.lblFizyczny = New System.Windows.Forms.Label
        Me.btnprevious = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.grpOkres = New System.Windows.Forms.GroupBox
        Me.rbtnMiesiac = New System.Windows.Forms.RadioButton
        Me.rbtnTydzien = New System.Windows.Forms.RadioButton
        Me.ZedGraphKontrolka = New ZedGraph.ZedGraphControl
        Me.btnHomePage = New System.Windows.Forms.Button
        Me.btnBuyNow = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.grpInput.SuspendLayout()
        Me.grpInfo.SuspendLayout()
        Me.grpOkres.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpInput
        '
        Me.grpInput.BackColor = System.Drawing.SystemColors.Control
        Me.grpInput.Controls.Add(Me.Label3)
        Me.grpInput.Controls.Add(Me.Label2)
        Me.grpInput.Controls.Add(Me.pkrDataUrodzenia)
        Me.grpInput.Controls.Add(Me.pkrDataObl)
        Me.grpInput.Location = New System.Drawing.Point(5, 345)
        Me.grpInput.Name = "grpInput"
        Me.grpInput.Size = New System.Drawing.Size(288, 80)
        Me.grpInput.TabIndex = 0
        Me.grpInput.TabStop = False
        Me.grpInput.Text = "Date"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(158, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Date of calculation"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(158, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Date of birth"
        '
        'pkrDataUrodzenia
        '
        Me.pkrDataUrodzenia.Enabled = False
        Me.pkrDataUrodzenia.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.pkrDataUrodzenia.Location = New System.Drawing.Point(48, 19)
        Me.pkrDataUrodzenia.Name = "pkrDataUrodzenia"
        Me.pkrDataUrodzenia.Size = New System.Drawing.Size(88, 20)
        Me.pkrDataUrodzenia.TabIndex = 0
        '
        'pkrDataObl
        '
        Me.pkrDataObl.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.pkrDataObl.Location = New System.Drawing.Point(48, 45)
        Me.pkrDataObl.Name = "pkrDataObl"
        Me.pkrDataObl.Size = New System.Drawing.Size(88, 20)
        Me.pkrDataObl.TabIndex = 1
        '
        'grpInfo
        '
        Me.grpInfo.Controls.Add(Me.lblIntelekt)
        Me.grpInfo.Controls.Add(Me.lblEmocje)
        Me.grpInfo.Controls.Add(Me.lblFizyczny)
        Me.grpInfo.Location = New System.Drawing.Point(388, 345)
        Me.grpInfo.Name = "grpInfo"
        Me.grpInfo.Size = New System.Drawing.Size(350, 80)
        Me.grpInfo.TabIndex = 1
        Me.grpInfo.TabStop = False
        Me.grpInfo.Text = "Kondycja:"
        '
        'lblIntelekt
        '
        Me.lblIntelekt.AutoSize = True
        Me.lblIntelekt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblIntelekt.ForeColor = System.Drawing.Color.Red
        Me.lblIntelekt.Location = New System.Drawing.Point(246, 16)
        Me.lblIntelekt.Name = "lblIntelekt"
        Me.lblIntelekt.Size = New System.Drawing.Size(92, 20)
        Me.lblIntelekt.TabIndex = 2
        Me.lblIntelekt.Text = "intellectual: "
        Me.lblIntelekt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEmocje
        '
        Me.lblEmocje.AutoSize = True
        Me.lblEmocje.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblEmocje.ForeColor = System.Drawing.Color.Green
        Me.lblEmocje.Location = New System.Drawing.Point(15, 16)
        Me.lblEmocje.Name = "lblEmocje"
        Me.lblEmocje.Size = New System.Drawing.Size(86, 20)
        Me.lblEmocje.TabIndex = 1
        Me.lblEmocje.Text = "emotional: "
        Me.lblEmocje.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFizyczny
        '
        Me.lblFizyczny.AutoSize = True
        Me.lblFizyczny.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblFizyczny.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblFizyczny.Location = New System.Drawing.Point(135, 16)
        Me.lblFizyczny.Name = "lblFizyczny"
        Me.lblFizyczny.Size = New System.Drawing.Size(73, 20)
        Me.lblFizyczny.TabIndex = 0
        Me.lblFizyczny.Text = "physical: "
        Me.lblFizyczny.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnprevious
        '
        Me.btnprevious.Location = New System.Drawing.Point(5, 316)
        Me.btnprevious.Name = "btnprevious"
        Me.btnprevious.Size = New System.Drawing.Size(64, 23)
        Me.btnprevious.TabIndex = 4
        Me.btnprevious.Text = "Prev"
        Me.btnprevious.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(670, 316)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(64, 23)
        Me.btnNext.TabIndex = 5
        Me.btnNext.Text = "Next"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'grpOkres
        '
        Me.grpOkres.Controls.Add(Me.rbtnMiesiac)
        Me.grpOkres.Controls.Add(Me.rbtnTydzien)
        Me.grpOkres.Location = New System.Drawing.Point(299, 345)
        Me.grpOkres.Name = "grpOkres"
        Me.grpOkres.Size = New System.Drawing.Size(83, 80)
        Me.grpOkres.TabIndex = 6
        Me.grpOkres.TabStop = False
        Me.grpOkres.Text = "Scale"
        '
        'rbtnMiesiac
        '
        Me.rbtnMiesiac.AutoSize = True
        Me.rbtnMiesiac.Location = New System.Drawing.Point(6, 50)
        Me.rbtnMiesiac.Name = "rbtnMiesiac"
        Me.rbtnMiesiac.Size = New System.Drawing.Size(54, 17)
        Me.rbtnMiesiac.TabIndex = 1
        Me.rbtnMiesiac.TabStop = True
        Me.rbtnMiesiac.Text = "month"
        Me.rbtnMiesiac.UseVisualStyleBackColor = True
        '
        'rbtnTydzien
        '
        Me.rbtnTydzien.AutoSize = True
        Me.rbtnTydzien.Location = New System.Drawing.Point(6, 24)
        Me.rbtnTydzien.Name = "rbtnTydzien"
        Me.rbtnTydzien.Size = New System.Drawing.Size(51, 17)
        Me.rbtnTydzien.TabIndex = 0
        Me.rbtnTydzien.TabStop = True
        Me.rbtnTydzien.Text = "week"
        Me.rbtnTydzien.UseVisualStyleBackColor = True
        '
        'ZedGraphKontrolka
        '
        Me.ZedGraphKontrolka.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ZedGraphKontrolka.Dock = System.Windows.Forms.DockStyle.Top
        Me.ZedGraphKontrolka.Location = New System.Drawing.Point(0, 0)
        Me.ZedGraphKontrolka.Name = "ZedGraphKontrolka"
        Me.ZedGraphKontrolka.ScrollGrace = 0
        Me.ZedGraphKontrolka.ScrollMaxX = 0
        Me.ZedGraphKontrolka.ScrollMaxY = 1
        Me.ZedGraphKontrolka.ScrollMaxY2 = 0
        Me.ZedGraphKontrolka.ScrollMinX = 0
        Me.ZedGraphKontrolka.ScrollMinY = -1
        Me.ZedGraphKontrolka.ScrollMinY2 = 0
        Me.ZedGraphKontrolka.Size = New System.Drawing.Size(738, 310)
        Me.ZedGraphKontrolka.TabIndex = 7
        Me.ZedGraphKontrolka.ZoomStepFraction = 0.01
        '
        'btnHomePage
        '
        Me.btnHomePage.BackColor = System.Drawing.Color.LawnGreen
        Me.btnHomePage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnHomePage.ForeColor = System.Drawing.Color.Navy
        Me.btnHomePage.Location = New System.Drawing.Point(75, 316)
        Me.btnHomePage.Name = "btnHomePage"
        Me.btnHomePage.Size = New System.Drawing.Size(81, 23)
        Me.btnHomePage.TabIndex = 9
        Me.btnHomePage.Text = "HomePage"
        Me.btnHomePage.UseVisualStyleBackColor = False
        '
        'btnBuyNow
        '
        Me.btnBuyNow.BackgroundImage = My.Resources.Resources.x_click_but23
        Me.btnBuyNow.Location = New System.Drawing.Point(596, 316)
        Me.btnBuyNow.Name = "btnBuyNow"
        Me.btnBuyNow.Size = New System.Drawing.Size(68, 23)
        Me.btnBuyNow.TabIndex = 8
        Me.btnBuyNow.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(296, 326)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "This is only DEMO version"
        '
        'Formularz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(738, 427)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnHomePage)
        Me.Controls.Add(Me.btnBuyNow)
        Me.Controls.Add(Me.ZedGraphKontrolka)
        Me.Controls.Add(Me.grpOkres)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnprevious)
        Me.Controls.Add(Me.grpInfo)
        Me.Controls.Add(Me.grpInput)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Formularz"
        Me.Text = " Ace Biorhythms   v.1.2 --- DEMO   "
        Me.grpInput.ResumeLayout(False)
        Me.grpInput.PerformLayout()
        Me.grpInfo.ResumeLayout(False)
        Me.grpInfo.PerformLayout()
        Me.grpOkres.ResumeLayout(False)
        Me.grpOkres.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpInput As System.Windows.Forms.GroupBox
    Friend WithEvents grpInfo As System.Windows.Forms.GroupBox
    Friend WithEvents pkrDataObl As System.Windows.Forms.DateTimePicker
    Friend WithEvents pkrDataUrodzenia As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnprevious As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grpOkres As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnMiesiac As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnTydzien As System.Windows.Forms.RadioButton
    Friend WithEvents ZedGraphKontrolka As ZedGraph.ZedGraphControl
    Friend WithEvents lblIntelekt As System.Windows.Forms.Label
    Friend WithEvents lblEmocje As System.Windows.Forms.Label
    Friend WithEvents lblFizyczny As System.Windows.Forms.Label
    Friend WithEvents btnBuyNow As System.Windows.Forms.Button
    Friend WithEvents btnHomePage As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
