<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Protocol1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Protocol1))
        Me.Label11 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.txtSubstrate = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtstdG = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtstdB = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtstdnH = New System.Windows.Forms.TextBox
        Me.txtEtot = New System.Windows.Forms.TextBox
        Me.txtstdA = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtintnH = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtintgamma = New System.Windows.Forms.TextBox
        Me.txtintalpha = New System.Windows.Forms.TextBox
        Me.txtintbeta = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtgMIN = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtStuck = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtPara3 = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtPara2 = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.txtPara4 = New System.Windows.Forms.TextBox
        Me.txtPara1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtStep = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtEVAL = New System.Windows.Forms.TextBox
        Me.cbEnd = New System.Windows.Forms.Button
        Me.cbStart = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.txtRlimit = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.txtLlimit = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtscf = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtR2 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtmaxRepeat = New System.Windows.Forms.TextBox
        Me.pbMSE = New System.Windows.Forms.PictureBox
        Me.pbStep = New System.Windows.Forms.PictureBox
        Me.pbBP1 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.pbtimeC = New System.Windows.Forms.PictureBox
        Me.pbBP2 = New System.Windows.Forms.PictureBox
        Me.pbBP4 = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtsfnH = New System.Windows.Forms.TextBox
        Me.txtsfA = New System.Windows.Forms.TextBox
        Me.txtsfB = New System.Windows.Forms.TextBox
        Me.txtsfG = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.pbBP3 = New System.Windows.Forms.PictureBox
        Me.pbRelation = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtStp = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.pbMSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbStep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbBP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbtimeC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbBP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbBP4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbBP3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbRelation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(11, 358)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 29)
        Me.Label11.TabIndex = 56
        Me.Label11.Text = "Hill式"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.Label50)
        Me.GroupBox3.Controls.Add(Me.txtSubstrate)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.txtstdG)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.GroupBox3.Controls.Add(Me.txtstdB)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txtstdnH)
        Me.GroupBox3.Controls.Add(Me.txtEtot)
        Me.GroupBox3.Controls.Add(Me.txtstdA)
        Me.GroupBox3.Font = New System.Drawing.Font("Cambria", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(13, 177)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(189, 175)
        Me.GroupBox3.TabIndex = 54
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "model      standard values"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(7, 45)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(69, 18)
        Me.Label50.TabIndex = 26
        Me.Label50.Text = "substrate"
        '
        'txtSubstrate
        '
        Me.txtSubstrate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubstrate.Location = New System.Drawing.Point(77, 44)
        Me.txtSubstrate.Name = "txtSubstrate"
        Me.txtSubstrate.Size = New System.Drawing.Size(100, 23)
        Me.txtSubstrate.TabIndex = 25
        Me.txtSubstrate.Text = "10"
        Me.txtSubstrate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(12, 119)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(54, 16)
        Me.Label42.TabIndex = 24
        Me.Label42.Text = "gamma"
        '
        'txtstdG
        '
        Me.txtstdG.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstdG.Location = New System.Drawing.Point(77, 119)
        Me.txtstdG.Name = "txtstdG"
        Me.txtstdG.Size = New System.Drawing.Size(100, 23)
        Me.txtstdG.TabIndex = 23
        Me.txtstdG.Text = "0.1"
        Me.txtstdG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(12, 94)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(38, 16)
        Me.Label41.TabIndex = 22
        Me.Label41.Text = "beta"
        '
        'txtstdB
        '
        Me.txtstdB.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstdB.Location = New System.Drawing.Point(77, 94)
        Me.txtstdB.Name = "txtstdB"
        Me.txtstdB.Size = New System.Drawing.Size(100, 23)
        Me.txtstdB.TabIndex = 21
        Me.txtstdB.Text = "0.3"
        Me.txtstdB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(20, 148)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(25, 16)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "nH"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 23)
        Me.Label5.TabIndex = 18
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 16)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "alpha"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label10.Location = New System.Drawing.Point(10, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Enzyme"
        '
        'txtstdnH
        '
        Me.txtstdnH.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstdnH.Location = New System.Drawing.Point(77, 144)
        Me.txtstdnH.Name = "txtstdnH"
        Me.txtstdnH.Size = New System.Drawing.Size(100, 23)
        Me.txtstdnH.TabIndex = 15
        Me.txtstdnH.Text = "2.4"
        Me.txtstdnH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEtot
        '
        Me.txtEtot.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEtot.Location = New System.Drawing.Point(77, 19)
        Me.txtEtot.Name = "txtEtot"
        Me.txtEtot.Size = New System.Drawing.Size(100, 23)
        Me.txtEtot.TabIndex = 13
        Me.txtEtot.Text = "0.2"
        Me.txtEtot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtstdA
        '
        Me.txtstdA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstdA.Location = New System.Drawing.Point(77, 70)
        Me.txtstdA.Name = "txtstdA"
        Me.txtstdA.Size = New System.Drawing.Size(100, 23)
        Me.txtstdA.TabIndex = 14
        Me.txtstdA.Text = "0.2"
        Me.txtstdA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtintnH)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtintgamma)
        Me.GroupBox2.Controls.Add(Me.txtintalpha)
        Me.GroupBox2.Controls.Add(Me.txtintbeta)
        Me.GroupBox2.Font = New System.Drawing.Font("Cambria", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(13, 448)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(189, 123)
        Me.GroupBox2.TabIndex = 53
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "randomized InitialValues"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 93)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 16)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "nH"
        '
        'txtintnH
        '
        Me.txtintnH.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtintnH.Location = New System.Drawing.Point(73, 90)
        Me.txtintnH.Name = "txtintnH"
        Me.txtintnH.Size = New System.Drawing.Size(106, 23)
        Me.txtintnH.TabIndex = 19
        Me.txtintnH.Text = "1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 16)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "gamma"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(19, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 16)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "beta"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(20, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 16)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "alpha"
        '
        'txtintgamma
        '
        Me.txtintgamma.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtintgamma.Location = New System.Drawing.Point(73, 66)
        Me.txtintgamma.Name = "txtintgamma"
        Me.txtintgamma.Size = New System.Drawing.Size(106, 23)
        Me.txtintgamma.TabIndex = 15
        Me.txtintgamma.Text = "1"
        '
        'txtintalpha
        '
        Me.txtintalpha.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtintalpha.Location = New System.Drawing.Point(73, 18)
        Me.txtintalpha.Name = "txtintalpha"
        Me.txtintalpha.Size = New System.Drawing.Size(106, 23)
        Me.txtintalpha.TabIndex = 13
        Me.txtintalpha.Text = "20"
        '
        'txtintbeta
        '
        Me.txtintbeta.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtintbeta.Location = New System.Drawing.Point(73, 42)
        Me.txtintbeta.Name = "txtintbeta"
        Me.txtintbeta.Size = New System.Drawing.Size(106, 23)
        Me.txtintbeta.TabIndex = 14
        Me.txtintbeta.Text = "0.1"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.txtgMIN)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.txtStuck)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.txtPara3)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.txtPara2)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.txtPara4)
        Me.GroupBox1.Controls.Add(Me.txtPara1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Font = New System.Drawing.Font("Cambria", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 576)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(189, 165)
        Me.GroupBox1.TabIndex = 52
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Results  average scf"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(15, 146)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(68, 16)
        Me.Label21.TabIndex = 37
        Me.Label21.Text = "Log(MIN)"
        '
        'txtgMIN
        '
        Me.txtgMIN.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgMIN.Location = New System.Drawing.Point(85, 142)
        Me.txtgMIN.Name = "txtgMIN"
        Me.txtgMIN.Size = New System.Drawing.Size(100, 23)
        Me.txtgMIN.TabIndex = 36
        Me.txtgMIN.Text = "2.4"
        Me.txtgMIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(-1, 20)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(84, 16)
        Me.Label48.TabIndex = 35
        Me.Label48.Text = "countStuck"
        '
        'txtStuck
        '
        Me.txtStuck.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStuck.Location = New System.Drawing.Point(85, 17)
        Me.txtStuck.Name = "txtStuck"
        Me.txtStuck.Size = New System.Drawing.Size(100, 23)
        Me.txtStuck.TabIndex = 34
        Me.txtStuck.Text = "0"
        Me.txtStuck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(20, 92)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(54, 16)
        Me.Label43.TabIndex = 33
        Me.Label43.Text = "gamma"
        '
        'txtPara3
        '
        Me.txtPara3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPara3.Location = New System.Drawing.Point(85, 92)
        Me.txtPara3.Name = "txtPara3"
        Me.txtPara3.Size = New System.Drawing.Size(100, 23)
        Me.txtPara3.TabIndex = 32
        Me.txtPara3.Text = "0.1"
        Me.txtPara3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(20, 67)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(38, 16)
        Me.Label44.TabIndex = 31
        Me.Label44.Text = "beta"
        '
        'txtPara2
        '
        Me.txtPara2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPara2.Location = New System.Drawing.Point(85, 67)
        Me.txtPara2.Name = "txtPara2"
        Me.txtPara2.Size = New System.Drawing.Size(100, 23)
        Me.txtPara2.TabIndex = 30
        Me.txtPara2.Text = "0.3"
        Me.txtPara2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(28, 121)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(25, 16)
        Me.Label45.TabIndex = 29
        Me.Label45.Text = "nH"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(20, 96)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(0, 23)
        Me.Label46.TabIndex = 28
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(20, 43)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(43, 16)
        Me.Label47.TabIndex = 27
        Me.Label47.Text = "alpha"
        '
        'txtPara4
        '
        Me.txtPara4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPara4.Location = New System.Drawing.Point(85, 117)
        Me.txtPara4.Name = "txtPara4"
        Me.txtPara4.Size = New System.Drawing.Size(100, 23)
        Me.txtPara4.TabIndex = 26
        Me.txtPara4.Text = "2.4"
        Me.txtPara4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPara1
        '
        Me.txtPara1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPara1.Location = New System.Drawing.Point(85, 43)
        Me.txtPara1.Name = "txtPara1"
        Me.txtPara1.Size = New System.Drawing.Size(100, 23)
        Me.txtPara1.TabIndex = 25
        Me.txtPara1.Text = "0.2"
        Me.txtPara1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 123)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 23)
        Me.Label3.TabIndex = 12
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(3, 41)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(37, 16)
        Me.Label32.TabIndex = 21
        Me.Label32.Text = "step"
        '
        'txtStep
        '
        Me.txtStep.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStep.Location = New System.Drawing.Point(43, 38)
        Me.txtStep.Name = "txtStep"
        Me.txtStep.Size = New System.Drawing.Size(94, 23)
        Me.txtStep.TabIndex = 20
        Me.txtStep.Text = "1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(106, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 16)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Eval"
        '
        'txtEVAL
        '
        Me.txtEVAL.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEVAL.Location = New System.Drawing.Point(144, 64)
        Me.txtEVAL.Name = "txtEVAL"
        Me.txtEVAL.Size = New System.Drawing.Size(38, 23)
        Me.txtEVAL.TabIndex = 6
        Me.txtEVAL.Text = "1"
        '
        'cbEnd
        '
        Me.cbEnd.BackColor = System.Drawing.Color.White
        Me.cbEnd.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEnd.ForeColor = System.Drawing.Color.Blue
        Me.cbEnd.Location = New System.Drawing.Point(161, 6)
        Me.cbEnd.Name = "cbEnd"
        Me.cbEnd.Size = New System.Drawing.Size(70, 39)
        Me.cbEnd.TabIndex = 51
        Me.cbEnd.Text = "END"
        Me.cbEnd.UseVisualStyleBackColor = False
        '
        'cbStart
        '
        Me.cbStart.BackColor = System.Drawing.Color.White
        Me.cbStart.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbStart.ForeColor = System.Drawing.Color.Red
        Me.cbStart.Location = New System.Drawing.Point(1, 5)
        Me.cbStart.Name = "cbStart"
        Me.cbStart.Size = New System.Drawing.Size(81, 40)
        Me.cbStart.TabIndex = 50
        Me.cbStart.Text = "Start"
        Me.cbStart.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(413, 445)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 18)
        Me.Label17.TabIndex = 91
        Me.Label17.Text = "target"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(275, 445)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(118, 18)
        Me.Label18.TabIndex = 92
        Me.Label18.Text = "model output"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Font = New System.Drawing.Font("Verdana", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(738, 465)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 38)
        Me.Label19.TabIndex = 94
        Me.Label19.Text = "C"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.White
        Me.Label24.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(278, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(94, 25)
        Me.Label24.TabIndex = 99
        Me.Label24.Text = "log(MSE)"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.White
        Me.Label25.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(722, 460)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(128, 25)
        Me.Label25.TabIndex = 100
        Me.Label25.Text = "No- Step size"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.White
        Me.Label27.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(198, 445)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(28, 29)
        Me.Label27.TabIndex = 103
        Me.Label27.Text = "E"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.White
        Me.Label28.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(916, 434)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(179, 25)
        Me.Label28.TabIndex = 104
        Me.Label28.Text = "Eval - Log10(MSE)"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.Label53)
        Me.GroupBox4.Controls.Add(Me.txtRlimit)
        Me.GroupBox4.Controls.Add(Me.Label54)
        Me.GroupBox4.Controls.Add(Me.txtLlimit)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.txtscf)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.txtR2)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.txtmaxRepeat)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.txtStep)
        Me.GroupBox4.Controls.Add(Me.txtEVAL)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Font = New System.Drawing.Font("Cambria", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(12, 60)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(189, 119)
        Me.GroupBox4.TabIndex = 105
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Simulation"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(6, 64)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(47, 16)
        Me.Label53.TabIndex = 32
        Me.Label53.Text = "L-limit"
        '
        'txtRlimit
        '
        Me.txtRlimit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRlimit.Location = New System.Drawing.Point(55, 83)
        Me.txtRlimit.Name = "txtRlimit"
        Me.txtRlimit.Size = New System.Drawing.Size(45, 23)
        Me.txtRlimit.TabIndex = 30
        Me.txtRlimit.Text = "390"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(4, 86)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(62, 16)
        Me.Label54.TabIndex = 31
        Me.Label54.Text = "R-limit ="
        '
        'txtLlimit
        '
        Me.txtLlimit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLlimit.Location = New System.Drawing.Point(55, 64)
        Me.txtLlimit.Name = "txtLlimit"
        Me.txtLlimit.Size = New System.Drawing.Size(45, 23)
        Me.txtLlimit.TabIndex = 28
        Me.txtLlimit.Text = "1"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(103, 93)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(47, 16)
        Me.Label29.TabIndex = 27
        Me.Label29.Text = "CR2 ="
        '
        'txtscf
        '
        Me.txtscf.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtscf.Location = New System.Drawing.Point(43, 14)
        Me.txtscf.Name = "txtscf"
        Me.txtscf.Size = New System.Drawing.Size(40, 23)
        Me.txtscf.TabIndex = 24
        Me.txtscf.Text = "0.2"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(5, 17)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(36, 16)
        Me.Label20.TabIndex = 25
        Me.Label20.Text = "scf1"
        '
        'txtR2
        '
        Me.txtR2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR2.Location = New System.Drawing.Point(150, 90)
        Me.txtR2.Name = "txtR2"
        Me.txtR2.Size = New System.Drawing.Size(33, 23)
        Me.txtR2.TabIndex = 26
        Me.txtR2.Text = "0"
        Me.txtR2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(87, 18)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(54, 16)
        Me.Label22.TabIndex = 23
        Me.Label22.Text = "Repeat"
        '
        'txtmaxRepeat
        '
        Me.txtmaxRepeat.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmaxRepeat.Location = New System.Drawing.Point(143, 15)
        Me.txtmaxRepeat.Name = "txtmaxRepeat"
        Me.txtmaxRepeat.Size = New System.Drawing.Size(46, 23)
        Me.txtmaxRepeat.TabIndex = 22
        Me.txtmaxRepeat.Text = "100"
        Me.txtmaxRepeat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pbMSE
        '
        Me.pbMSE.BackColor = System.Drawing.Color.White
        Me.pbMSE.Location = New System.Drawing.Point(869, 466)
        Me.pbMSE.Name = "pbMSE"
        Me.pbMSE.Size = New System.Drawing.Size(300, 259)
        Me.pbMSE.TabIndex = 102
        Me.pbMSE.TabStop = False
        '
        'pbStep
        '
        Me.pbStep.BackColor = System.Drawing.Color.White
        Me.pbStep.Location = New System.Drawing.Point(556, 466)
        Me.pbStep.Name = "pbStep"
        Me.pbStep.Size = New System.Drawing.Size(300, 259)
        Me.pbStep.TabIndex = 93
        Me.pbStep.TabStop = False
        '
        'pbBP1
        '
        Me.pbBP1.BackColor = System.Drawing.Color.White
        Me.pbBP1.Location = New System.Drawing.Point(232, 55)
        Me.pbBP1.Name = "pbBP1"
        Me.pbBP1.Size = New System.Drawing.Size(318, 400)
        Me.pbBP1.TabIndex = 86
        Me.pbBP1.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 358)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(231, 86)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 55
        Me.PictureBox1.TabStop = False
        '
        'pbtimeC
        '
        Me.pbtimeC.BackColor = System.Drawing.Color.White
        Me.pbtimeC.Location = New System.Drawing.Point(232, 464)
        Me.pbtimeC.Name = "pbtimeC"
        Me.pbtimeC.Size = New System.Drawing.Size(318, 261)
        Me.pbtimeC.TabIndex = 49
        Me.pbtimeC.TabStop = False
        '
        'pbBP2
        '
        Me.pbBP2.BackColor = System.Drawing.Color.White
        Me.pbBP2.Location = New System.Drawing.Point(557, 56)
        Me.pbBP2.Name = "pbBP2"
        Me.pbBP2.Size = New System.Drawing.Size(300, 400)
        Me.pbBP2.TabIndex = 106
        Me.pbBP2.TabStop = False
        '
        'pbBP4
        '
        Me.pbBP4.BackColor = System.Drawing.Color.White
        Me.pbBP4.Location = New System.Drawing.Point(1174, 56)
        Me.pbBP4.Name = "pbBP4"
        Me.pbBP4.Size = New System.Drawing.Size(300, 400)
        Me.pbBP4.TabIndex = 107
        Me.pbBP4.TabStop = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(83, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(76, 39)
        Me.Button1.TabIndex = 112
        Me.Button1.Text = "Clear"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(574, 434)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(135, 25)
        Me.Label23.TabIndex = 113
        Me.Label23.Text = "Eval -log(Stp)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(235, 20)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 29)
        Me.Label15.TabIndex = 114
        Me.Label15.Text = "A"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(552, 23)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 29)
        Me.Label14.TabIndex = 115
        Me.Label14.Text = "B"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(866, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(30, 29)
        Me.Label16.TabIndex = 116
        Me.Label16.Text = "C"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(8, 747)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(1160, 23)
        Me.TextBox4.TabIndex = 117
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.White
        Me.Label31.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(982, 431)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(61, 25)
        Me.Label31.TabIndex = 120
        Me.Label31.Text = "sf_nH"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.White
        Me.Label33.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(574, 26)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(94, 25)
        Me.Label33.TabIndex = 121
        Me.Label33.Text = "log(MSE)"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.White
        Me.Label34.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(1212, 25)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(94, 25)
        Me.Label34.TabIndex = 122
        Me.Label34.Text = "log(MSE)"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(1327, 28)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(36, 23)
        Me.Label30.TabIndex = 128
        Me.Label30.Text = "nH"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(379, 25)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(62, 23)
        Me.Label35.TabIndex = 127
        Me.Label35.Text = "alpha"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(983, 31)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(80, 23)
        Me.Label36.TabIndex = 126
        Me.Label36.Text = "gamma"
        '
        'txtsfnH
        '
        Me.txtsfnH.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsfnH.Location = New System.Drawing.Point(752, 27)
        Me.txtsfnH.Name = "txtsfnH"
        Me.txtsfnH.Size = New System.Drawing.Size(105, 27)
        Me.txtsfnH.TabIndex = 125
        '
        'txtsfA
        '
        Me.txtsfA.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsfA.Location = New System.Drawing.Point(445, 26)
        Me.txtsfA.Name = "txtsfA"
        Me.txtsfA.Size = New System.Drawing.Size(105, 27)
        Me.txtsfA.TabIndex = 123
        '
        'txtsfB
        '
        Me.txtsfB.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsfB.Location = New System.Drawing.Point(1064, 29)
        Me.txtsfB.Name = "txtsfB"
        Me.txtsfB.Size = New System.Drawing.Size(105, 27)
        Me.txtsfB.TabIndex = 124
        '
        'txtsfG
        '
        Me.txtsfG.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsfG.Location = New System.Drawing.Point(1369, 27)
        Me.txtsfG.Name = "txtsfG"
        Me.txtsfG.Size = New System.Drawing.Size(105, 27)
        Me.txtsfG.TabIndex = 133
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.White
        Me.Label38.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(893, 31)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(94, 25)
        Me.Label38.TabIndex = 132
        Me.Label38.Text = "log(MSE)"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.White
        Me.Label40.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(1174, 22)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(32, 29)
        Me.Label40.TabIndex = 130
        Me.Label40.Text = "D"
        '
        'pbBP3
        '
        Me.pbBP3.BackColor = System.Drawing.Color.White
        Me.pbBP3.Location = New System.Drawing.Point(869, 56)
        Me.pbBP3.Name = "pbBP3"
        Me.pbBP3.Size = New System.Drawing.Size(300, 400)
        Me.pbBP3.TabIndex = 129
        Me.pbBP3.TabStop = False
        '
        'pbRelation
        '
        Me.pbRelation.BackColor = System.Drawing.Color.White
        Me.pbRelation.Location = New System.Drawing.Point(1174, 460)
        Me.pbRelation.Name = "pbRelation"
        Me.pbRelation.Size = New System.Drawing.Size(320, 320)
        Me.pbRelation.TabIndex = 135
        Me.pbRelation.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(1206, 459)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 25)
        Me.Label2.TabIndex = 136
        Me.Label2.Text = "beta"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(1310, 767)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 25)
        Me.Label12.TabIndex = 137
        Me.Label12.Text = "alpha"
        '
        'txtStp
        '
        Me.txtStp.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStp.Location = New System.Drawing.Point(745, 437)
        Me.txtStp.Name = "txtStp"
        Me.txtStp.Size = New System.Drawing.Size(78, 23)
        Me.txtStp.TabIndex = 138
        Me.txtStp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(702, 30)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(51, 23)
        Me.Label26.TabIndex = 139
        Me.Label26.Text = "beta"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.White
        Me.Label51.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(507, 678)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(40, 25)
        Me.Label51.TabIndex = 142
        Me.Label51.Text = "sec"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.White
        Me.Label52.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(551, 445)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(27, 29)
        Me.Label52.TabIndex = 143
        Me.Label52.Text = "F"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.White
        Me.Label37.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(864, 445)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(32, 29)
        Me.Label37.TabIndex = 144
        Me.Label37.Text = "G"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.White
        Me.Label39.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(1169, 445)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(31, 29)
        Me.Label39.TabIndex = 145
        Me.Label39.Text = "H"
        '
        'Protocol1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1478, 789)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.txtStp)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.pbRelation)
        Me.Controls.Add(Me.txtsfG)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.txtsfnH)
        Me.Controls.Add(Me.txtsfA)
        Me.Controls.Add(Me.txtsfB)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.pbBP4)
        Me.Controls.Add(Me.pbStep)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.pbBP2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.pbMSE)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cbEnd)
        Me.Controls.Add(Me.cbStart)
        Me.Controls.Add(Me.pbtimeC)
        Me.Controls.Add(Me.pbBP1)
        Me.Controls.Add(Me.pbBP3)
        Me.Name = "Protocol1"
        Me.Text = "4"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.pbMSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbStep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbBP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbtimeC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbBP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbBP4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbBP3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbRelation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbBP1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtstdnH As System.Windows.Forms.TextBox
    Friend WithEvents txtEtot As System.Windows.Forms.TextBox
    Friend WithEvents txtstdA As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtintalpha As System.Windows.Forms.TextBox
    Friend WithEvents txtintbeta As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtEVAL As System.Windows.Forms.TextBox
    Friend WithEvents cbEnd As System.Windows.Forms.Button
    Friend WithEvents cbStart As System.Windows.Forms.Button
    Friend WithEvents pbtimeC As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents pbStep As System.Windows.Forms.PictureBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents pbMSE As System.Windows.Forms.PictureBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents pbBP2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbBP4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtStep As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtmaxRepeat As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtscf As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtR2 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtsfnH As System.Windows.Forms.TextBox
    Friend WithEvents txtsfA As System.Windows.Forms.TextBox
    Friend WithEvents txtsfB As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtstdG As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtstdB As System.Windows.Forms.TextBox
    Friend WithEvents txtsfG As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents pbBP3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtPara3 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents txtPara2 As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txtPara4 As System.Windows.Forms.TextBox
    Friend WithEvents txtPara1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtintnH As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtintgamma As System.Windows.Forms.TextBox
    Friend WithEvents pbRelation As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtStuck As System.Windows.Forms.TextBox
    Friend WithEvents txtStp As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txtSubstrate As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents txtRlimit As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txtLlimit As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtgMIN As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label

End Class
