<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.d13 = New System.Windows.Forms.Label()
        Me.d12 = New System.Windows.Forms.Label()
        Me.d22 = New System.Windows.Forms.Label()
        Me.d23 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.rt = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.pr = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.d11 = New System.Windows.Forms.Label()
        Me.d21 = New System.Windows.Forms.Label()
        Me.A1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.p1 = New System.Windows.Forms.Label()
        Me.p2 = New System.Windows.Forms.Label()
        Me.p3 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 463)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(145, 39)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Portfolio"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("SimSun", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(126, 519)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 33)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("SimSun", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(127, 561)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 33)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("SimSun", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(127, 602)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 33)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "100"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(576, 216)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 13)
        Me.Label6.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(576, 263)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(0, 13)
        Me.Label7.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.MediumSpringGreen
        Me.Label10.Location = New System.Drawing.Point(133, 124)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(36, 31)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "G"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DeepPink
        Me.Label11.Location = New System.Drawing.Point(64, 124)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 31)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "P"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(202, 124)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 31)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "B"
        '
        'd13
        '
        Me.d13.AutoSize = True
        Me.d13.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.d13.Location = New System.Drawing.Point(194, 170)
        Me.d13.Name = "d13"
        Me.d13.Size = New System.Drawing.Size(62, 31)
        Me.d13.TabIndex = 15
        Me.d13.Text = "d13"
        '
        'd12
        '
        Me.d12.AutoSize = True
        Me.d12.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d12.ForeColor = System.Drawing.Color.SpringGreen
        Me.d12.Location = New System.Drawing.Point(126, 173)
        Me.d12.Name = "d12"
        Me.d12.Size = New System.Drawing.Size(62, 31)
        Me.d12.TabIndex = 16
        Me.d12.Text = "d12"
        '
        'd22
        '
        Me.d22.AutoSize = True
        Me.d22.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d22.ForeColor = System.Drawing.Color.SpringGreen
        Me.d22.Location = New System.Drawing.Point(126, 216)
        Me.d22.Name = "d22"
        Me.d22.Size = New System.Drawing.Size(62, 31)
        Me.d22.TabIndex = 17
        Me.d22.Text = "d22"
        '
        'd23
        '
        Me.d23.AutoSize = True
        Me.d23.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.d23.Location = New System.Drawing.Point(194, 216)
        Me.d23.Name = "d23"
        Me.d23.Size = New System.Drawing.Size(62, 31)
        Me.d23.TabIndex = 19
        Me.d23.Text = "d23"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'rt
        '
        Me.rt.AutoSize = True
        Me.rt.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rt.ForeColor = System.Drawing.Color.Red
        Me.rt.Location = New System.Drawing.Point(740, 19)
        Me.rt.Name = "rt"
        Me.rt.Size = New System.Drawing.Size(51, 25)
        Me.rt.TabIndex = 21
        Me.rt.Text = "180"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(574, 19)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(173, 25)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Remaining Time "
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 19)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(91, 25)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Problem"
        '
        'pr
        '
        Me.pr.AutoSize = True
        Me.pr.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pr.Location = New System.Drawing.Point(105, 19)
        Me.pr.Name = "pr"
        Me.pr.Size = New System.Drawing.Size(96, 25)
        Me.pr.TabIndex = 24
        Me.pr.Text = "Label15"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(24, 73)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(211, 39)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "Payoff Table"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 519)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 37)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "A1"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(12, 561)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 37)
        Me.Label17.TabIndex = 28
        Me.Label17.Text = "A2"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(807, 19)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(82, 24)
        Me.Label18.TabIndex = 30
        Me.Label18.Text = "seconds"
        '
        'd11
        '
        Me.d11.AutoSize = True
        Me.d11.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d11.ForeColor = System.Drawing.Color.DeepPink
        Me.d11.Location = New System.Drawing.Point(58, 173)
        Me.d11.Name = "d11"
        Me.d11.Size = New System.Drawing.Size(62, 31)
        Me.d11.TabIndex = 33
        Me.d11.Text = "d11"
        '
        'd21
        '
        Me.d21.AutoSize = True
        Me.d21.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d21.ForeColor = System.Drawing.Color.DeepPink
        Me.d21.Location = New System.Drawing.Point(58, 219)
        Me.d21.Name = "d21"
        Me.d21.Size = New System.Drawing.Size(62, 31)
        Me.d21.TabIndex = 34
        Me.d21.Text = "d21"
        '
        'A1
        '
        Me.A1.AutoSize = True
        Me.A1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A1.Location = New System.Drawing.Point(6, 170)
        Me.A1.Name = "A1"
        Me.A1.Size = New System.Drawing.Size(55, 37)
        Me.A1.TabIndex = 35
        Me.A1.Text = "A1"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 216)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 37)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "A2"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(12, 602)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(92, 37)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "Cash"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(224, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 37)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "A2"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(6, 307)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(253, 39)
        Me.Label20.TabIndex = 40
        Me.Label20.Text = "Portfolio Payoff"
        '
        'p1
        '
        Me.p1.AutoSize = True
        Me.p1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p1.ForeColor = System.Drawing.Color.DeepPink
        Me.p1.Location = New System.Drawing.Point(35, 368)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(46, 31)
        Me.p1.TabIndex = 42
        Me.p1.Text = "p1"
        '
        'p2
        '
        Me.p2.AutoSize = True
        Me.p2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p2.ForeColor = System.Drawing.Color.SpringGreen
        Me.p2.Location = New System.Drawing.Point(113, 368)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(46, 31)
        Me.p2.TabIndex = 43
        Me.p2.Text = "p2"
        '
        'p3
        '
        Me.p3.AutoSize = True
        Me.p3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.p3.Location = New System.Drawing.Point(192, 368)
        Me.p3.Name = "p3"
        Me.p3.Size = New System.Drawing.Size(46, 31)
        Me.p3.TabIndex = 44
        Me.p3.Text = "p3"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(834, 713)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(55, 37)
        Me.Label21.TabIndex = 45
        Me.Label21.Text = "A1"
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1322, 966)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.p3)
        Me.Controls.Add(Me.p2)
        Me.Controls.Add(Me.p1)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.A1)
        Me.Controls.Add(Me.d21)
        Me.Controls.Add(Me.d11)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.pr)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.rt)
        Me.Controls.Add(Me.d23)
        Me.Controls.Add(Me.d22)
        Me.Controls.Add(Me.d12)
        Me.Controls.Add(Me.d13)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MinimizeBox = False
        Me.Name = "main"
        Me.ShowInTaskbar = False
        Me.Text = "Experiment"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents d13 As System.Windows.Forms.Label
    Friend WithEvents d12 As System.Windows.Forms.Label
    Friend WithEvents d22 As System.Windows.Forms.Label
    Friend WithEvents d23 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents rt As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents pr As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents d11 As System.Windows.Forms.Label
    Friend WithEvents d21 As System.Windows.Forms.Label
    Friend WithEvents A1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents p1 As System.Windows.Forms.Label
    Friend WithEvents p2 As System.Windows.Forms.Label
    Friend WithEvents p3 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label

End Class
