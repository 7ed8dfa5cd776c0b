Partial Public Class FCrisAnimaux
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FCrisAnimaux))
        Me.BtnOperation = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Enonce = New System.Windows.Forms.TextBox()
        Me.Image3 = New System.Windows.Forms.PictureBox()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.Image2 = New System.Windows.Forms.PictureBox()
        Me.Image4 = New System.Windows.Forms.PictureBox()
        Me.Image5 = New System.Windows.Forms.PictureBox()
        Me.Image6 = New System.Windows.Forms.PictureBox()
        Me.Image7 = New System.Windows.Forms.PictureBox()
        Me.Image8 = New System.Windows.Forms.PictureBox()
        Me.Image9 = New System.Windows.Forms.PictureBox()
        Me.Image10 = New System.Windows.Forms.PictureBox()
        Me.Image11 = New System.Windows.Forms.PictureBox()
        Me.Image12 = New System.Windows.Forms.PictureBox()
        Me.Image13 = New System.Windows.Forms.PictureBox()
        Me.Image14 = New System.Windows.Forms.PictureBox()
        Me.Image15 = New System.Windows.Forms.PictureBox()
        Me.Image16 = New System.Windows.Forms.PictureBox()
        Me.Image17 = New System.Windows.Forms.PictureBox()
        Me.Image18 = New System.Windows.Forms.PictureBox()
        Me.Image19 = New System.Windows.Forms.PictureBox()
        Me.Image20 = New System.Windows.Forms.PictureBox()
        Me.Image21 = New System.Windows.Forms.PictureBox()
        Me.Image22 = New System.Windows.Forms.PictureBox()
        Me.Image23 = New System.Windows.Forms.PictureBox()
        Me.Image24 = New System.Windows.Forms.PictureBox()
        Me.Image25 = New System.Windows.Forms.PictureBox()
        Me.Image26 = New System.Windows.Forms.PictureBox()
        Me.Image27 = New System.Windows.Forms.PictureBox()
        Me.Image28 = New System.Windows.Forms.PictureBox()
        Me.Image29 = New System.Windows.Forms.PictureBox()
        Me.Image30 = New System.Windows.Forms.PictureBox()
        Me.Image31 = New System.Windows.Forms.PictureBox()
        Me.Image32 = New System.Windows.Forms.PictureBox()
        Me.Image33 = New System.Windows.Forms.PictureBox()
        Me.Image34 = New System.Windows.Forms.PictureBox()
        Me.Image35 = New System.Windows.Forms.PictureBox()
        Me.Image36 = New System.Windows.Forms.PictureBox()
        Me.Image37 = New System.Windows.Forms.PictureBox()
        Me.Image38 = New System.Windows.Forms.PictureBox()
        Me.Image39 = New System.Windows.Forms.PictureBox()
        Me.Image40 = New System.Windows.Forms.PictureBox()
        Me.Image41 = New System.Windows.Forms.PictureBox()
        Me.Image42 = New System.Windows.Forms.PictureBox()
        Me.Image43 = New System.Windows.Forms.PictureBox()
        Me.Image44 = New System.Windows.Forms.PictureBox()
        Me.Image45 = New System.Windows.Forms.PictureBox()
        Me.Image46 = New System.Windows.Forms.PictureBox()
        Me.Image47 = New System.Windows.Forms.PictureBox()
        Me.Image48 = New System.Windows.Forms.PictureBox()
        Me.Image49 = New System.Windows.Forms.PictureBox()
        Me.Image50 = New System.Windows.Forms.PictureBox()
        Me.Image51 = New System.Windows.Forms.PictureBox()
        Me.Image52 = New System.Windows.Forms.PictureBox()
        Me.Image53 = New System.Windows.Forms.PictureBox()
        Me.Image54 = New System.Windows.Forms.PictureBox()
        Me.Image55 = New System.Windows.Forms.PictureBox()
        Me.Image56 = New System.Windows.Forms.PictureBox()
        Me.Image57 = New System.Windows.Forms.PictureBox()
        Me.Image58 = New System.Windows.Forms.PictureBox()
        Me.Image59 = New System.Windows.Forms.PictureBox()
        Me.Image60 = New System.Windows.Forms.PictureBox()
        Me.Image61 = New System.Windows.Forms.PictureBox()
        Me.Image62 = New System.Windows.Forms.PictureBox()
        Me.Image63 = New System.Windows.Forms.PictureBox()
        Me.Image64 = New System.Windows.Forms.PictureBox()
        Me.Image65 = New System.Windows.Forms.PictureBox()
        Me.Image66 = New System.Windows.Forms.PictureBox()
        Me.Image67 = New System.Windows.Forms.PictureBox()
        Me.Image68 = New System.Windows.Forms.PictureBox()
        Me.Image69 = New System.Windows.Forms.PictureBox()
        Me.Image70 = New System.Windows.Forms.PictureBox()
        Me.Image71 = New System.Windows.Forms.PictureBox()
        Me.Image72 = New System.Windows.Forms.PictureBox()
        Me.Image73 = New System.Windows.Forms.PictureBox()
        Me.Image74 = New System.Windows.Forms.PictureBox()
        Me.Image75 = New System.Windows.Forms.PictureBox()
        Me.Image76 = New System.Windows.Forms.PictureBox()
        Me.Image77 = New System.Windows.Forms.PictureBox()
        Me.Image78 = New System.Windows.Forms.PictureBox()
        Me.Image79 = New System.Windows.Forms.PictureBox()
        Me.Image80 = New System.Windows.Forms.PictureBox()
        Me.Image81 = New System.Windows.Forms.PictureBox()
        Me.Image82 = New System.Windows.Forms.PictureBox()
        Me.Image83 = New System.Windows.Forms.PictureBox()
        Me.Image84 = New System.Windows.Forms.PictureBox()
        Me.Image85 = New System.Windows.Forms.PictureBox()
        Me.Image86 = New System.Windows.Forms.PictureBox()
        Me.Image87 = New System.Windows.Forms.PictureBox()
        Me.Image88 = New System.Windows.Forms.PictureBox()
        Me.Image89 = New System.Windows.Forms.PictureBox()
        Me.Image90 = New System.Windows.Forms.PictureBox()
        Me.Image91 = New System.Windows.Forms.PictureBox()
        Me.Image92 = New System.Windows.Forms.PictureBox()
        Me.Image93 = New System.Windows.Forms.PictureBox()
        Me.Image94 = New System.Windows.Forms.PictureBox()
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image79, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image84, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image86, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image89, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image91, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image92, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image93, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image94, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.BtnOperation.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.BtnOperation.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOperation.ForeColor = System.Drawing.Color.White
        Me.BtnOperation.Location = New System.Drawing.Point(205, 312)
        Me.BtnOperation.Name = "BtnOperation"
        Me.BtnOperation.Size = New System.Drawing.Size(215, 33)
        Me.BtnOperation.TabIndex = 6
        Me.BtnOperation.Text = "Next Animal"
        Me.BtnOperation.UseVisualStyleBackColor = False
        Me.Timer1.Interval = 1000
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Teal
        Me.Label9.Location = New System.Drawing.Point(214, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(222, 25)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Cries of the animals"
        Me.Enonce.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Enonce.Enabled = False
        Me.Enonce.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enonce.ForeColor = System.Drawing.Color.Teal
        Me.Enonce.Location = New System.Drawing.Point(321, 47)
        Me.Enonce.Multiline = True
        Me.Enonce.Name = "Enonce"
        Me.Enonce.ReadOnly = True
        Me.Enonce.Size = New System.Drawing.Size(305, 254)
        Me.Enonce.TabIndex = 0
        Me.Image3.Image = CType(resources.GetObject("Image3.Image"), System.Drawing.Image)
        Me.Image3.Location = New System.Drawing.Point(12, 47)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(291, 254)
        Me.Image3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image3.TabIndex = 22
        Me.Image3.TabStop = False
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(12, 47)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(291, 254)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.TabIndex = 22
        Me.Image1.TabStop = False
        Me.Image2.Image = CType(resources.GetObject("Image2.Image"), System.Drawing.Image)
        Me.Image2.Location = New System.Drawing.Point(12, 47)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(291, 254)
        Me.Image2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image2.TabIndex = 22
        Me.Image2.TabStop = False
        Me.Image4.Image = CType(resources.GetObject("Image4.Image"), System.Drawing.Image)
        Me.Image4.Location = New System.Drawing.Point(12, 47)
        Me.Image4.Name = "Image4"
        Me.Image4.Size = New System.Drawing.Size(291, 254)
        Me.Image4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image4.TabIndex = 22
        Me.Image4.TabStop = False
        Me.Image5.Image = CType(resources.GetObject("Image5.Image"), System.Drawing.Image)
        Me.Image5.Location = New System.Drawing.Point(12, 47)
        Me.Image5.Name = "Image5"
        Me.Image5.Size = New System.Drawing.Size(291, 254)
        Me.Image5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image5.TabIndex = 22
        Me.Image5.TabStop = False
        Me.Image6.Image = CType(resources.GetObject("Image6.Image"), System.Drawing.Image)
        Me.Image6.Location = New System.Drawing.Point(12, 47)
        Me.Image6.Name = "Image6"
        Me.Image6.Size = New System.Drawing.Size(291, 254)
        Me.Image6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image6.TabIndex = 22
        Me.Image6.TabStop = False
        Me.Image7.Image = CType(resources.GetObject("Image7.Image"), System.Drawing.Image)
        Me.Image7.Location = New System.Drawing.Point(12, 47)
        Me.Image7.Name = "Image7"
        Me.Image7.Size = New System.Drawing.Size(291, 254)
        Me.Image7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image7.TabIndex = 22
        Me.Image7.TabStop = False
        Me.Image8.Image = CType(resources.GetObject("Image8.Image"), System.Drawing.Image)
        Me.Image8.Location = New System.Drawing.Point(12, 47)
        Me.Image8.Name = "Image8"
        Me.Image8.Size = New System.Drawing.Size(291, 254)
        Me.Image8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image8.TabIndex = 22
        Me.Image8.TabStop = False
        Me.Image9.Image = CType(resources.GetObject("Image9.Image"), System.Drawing.Image)
        Me.Image9.Location = New System.Drawing.Point(12, 47)
        Me.Image9.Name = "Image9"
        Me.Image9.Size = New System.Drawing.Size(291, 254)
        Me.Image9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image9.TabIndex = 22
        Me.Image9.TabStop = False
        Me.Image10.Image = CType(resources.GetObject("Image10.Image"), System.Drawing.Image)
        Me.Image10.Location = New System.Drawing.Point(12, 47)
        Me.Image10.Name = "Image10"
        Me.Image10.Size = New System.Drawing.Size(291, 254)
        Me.Image10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image10.TabIndex = 22
        Me.Image10.TabStop = False
        Me.Image11.Image = CType(resources.GetObject("Image11.Image"), System.Drawing.Image)
        Me.Image11.Location = New System.Drawing.Point(12, 47)
        Me.Image11.Name = "Image11"
        Me.Image11.Size = New System.Drawing.Size(291, 254)
        Me.Image11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image11.TabIndex = 22
        Me.Image11.TabStop = False
        Me.Image12.Image = CType(resources.GetObject("Image12.Image"), System.Drawing.Image)
        Me.Image12.Location = New System.Drawing.Point(12, 47)
        Me.Image12.Name = "Image12"
        Me.Image12.Size = New System.Drawing.Size(291, 254)
        Me.Image12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image12.TabIndex = 23
        Me.Image12.TabStop = False
        Me.Image13.Image = CType(resources.GetObject("Image13.Image"), System.Drawing.Image)
        Me.Image13.Location = New System.Drawing.Point(12, 47)
        Me.Image13.Name = "Image13"
        Me.Image13.Size = New System.Drawing.Size(291, 254)
        Me.Image13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image13.TabIndex = 24
        Me.Image13.TabStop = False
        Me.Image14.Image = CType(resources.GetObject("Image14.Image"), System.Drawing.Image)
        Me.Image14.Location = New System.Drawing.Point(12, 47)
        Me.Image14.Name = "Image14"
        Me.Image14.Size = New System.Drawing.Size(291, 254)
        Me.Image14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image14.TabIndex = 24
        Me.Image14.TabStop = False
        Me.Image15.Image = CType(resources.GetObject("Image15.Image"), System.Drawing.Image)
        Me.Image15.Location = New System.Drawing.Point(12, 47)
        Me.Image15.Name = "Image15"
        Me.Image15.Size = New System.Drawing.Size(291, 254)
        Me.Image15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image15.TabIndex = 24
        Me.Image15.TabStop = False
        Me.Image16.Image = CType(resources.GetObject("Image16.Image"), System.Drawing.Image)
        Me.Image16.Location = New System.Drawing.Point(12, 47)
        Me.Image16.Name = "Image16"
        Me.Image16.Size = New System.Drawing.Size(291, 254)
        Me.Image16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image16.TabIndex = 24
        Me.Image16.TabStop = False
        Me.Image17.Image = CType(resources.GetObject("Image17.Image"), System.Drawing.Image)
        Me.Image17.Location = New System.Drawing.Point(12, 47)
        Me.Image17.Name = "Image17"
        Me.Image17.Size = New System.Drawing.Size(291, 254)
        Me.Image17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image17.TabIndex = 24
        Me.Image17.TabStop = False
        Me.Image18.Image = CType(resources.GetObject("Image18.Image"), System.Drawing.Image)
        Me.Image18.Location = New System.Drawing.Point(12, 47)
        Me.Image18.Name = "Image18"
        Me.Image18.Size = New System.Drawing.Size(291, 254)
        Me.Image18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image18.TabIndex = 24
        Me.Image18.TabStop = False
        Me.Image19.Image = CType(resources.GetObject("Image19.Image"), System.Drawing.Image)
        Me.Image19.Location = New System.Drawing.Point(12, 47)
        Me.Image19.Name = "Image19"
        Me.Image19.Size = New System.Drawing.Size(291, 254)
        Me.Image19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image19.TabIndex = 24
        Me.Image19.TabStop = False
        Me.Image20.Image = CType(resources.GetObject("Image20.Image"), System.Drawing.Image)
        Me.Image20.Location = New System.Drawing.Point(12, 47)
        Me.Image20.Name = "Image20"
        Me.Image20.Size = New System.Drawing.Size(291, 254)
        Me.Image20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image20.TabIndex = 24
        Me.Image20.TabStop = False
        Me.Image21.Image = CType(resources.GetObject("Image21.Image"), System.Drawing.Image)
        Me.Image21.Location = New System.Drawing.Point(12, 47)
        Me.Image21.Name = "Image21"
        Me.Image21.Size = New System.Drawing.Size(291, 254)
        Me.Image21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image21.TabIndex = 24
        Me.Image21.TabStop = False
        Me.Image22.Image = CType(resources.GetObject("Image22.Image"), System.Drawing.Image)
        Me.Image22.Location = New System.Drawing.Point(12, 47)
        Me.Image22.Name = "Image22"
        Me.Image22.Size = New System.Drawing.Size(291, 254)
        Me.Image22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image22.TabIndex = 24
        Me.Image22.TabStop = False
        Me.Image23.Image = CType(resources.GetObject("Image23.Image"), System.Drawing.Image)
        Me.Image23.Location = New System.Drawing.Point(12, 47)
        Me.Image23.Name = "Image23"
        Me.Image23.Size = New System.Drawing.Size(291, 254)
        Me.Image23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image23.TabIndex = 24
        Me.Image23.TabStop = False
        Me.Image24.Image = CType(resources.GetObject("Image24.Image"), System.Drawing.Image)
        Me.Image24.Location = New System.Drawing.Point(12, 47)
        Me.Image24.Name = "Image24"
        Me.Image24.Size = New System.Drawing.Size(291, 254)
        Me.Image24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image24.TabIndex = 24
        Me.Image24.TabStop = False
        Me.Image25.Image = CType(resources.GetObject("Image25.Image"), System.Drawing.Image)
        Me.Image25.Location = New System.Drawing.Point(12, 47)
        Me.Image25.Name = "Image25"
        Me.Image25.Size = New System.Drawing.Size(291, 254)
        Me.Image25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image25.TabIndex = 24
        Me.Image25.TabStop = False
        Me.Image26.Image = CType(resources.GetObject("Image26.Image"), System.Drawing.Image)
        Me.Image26.Location = New System.Drawing.Point(12, 47)
        Me.Image26.Name = "Image26"
        Me.Image26.Size = New System.Drawing.Size(291, 254)
        Me.Image26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image26.TabIndex = 24
        Me.Image26.TabStop = False
        Me.Image27.Image = CType(resources.GetObject("Image27.Image"), System.Drawing.Image)
        Me.Image27.Location = New System.Drawing.Point(12, 47)
        Me.Image27.Name = "Image27"
        Me.Image27.Size = New System.Drawing.Size(291, 254)
        Me.Image27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image27.TabIndex = 24
        Me.Image27.TabStop = False
        Me.Image28.Image = CType(resources.GetObject("Image28.Image"), System.Drawing.Image)
        Me.Image28.Location = New System.Drawing.Point(12, 47)
        Me.Image28.Name = "Image28"
        Me.Image28.Size = New System.Drawing.Size(291, 254)
        Me.Image28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image28.TabIndex = 24
        Me.Image28.TabStop = False
        Me.Image29.Image = CType(resources.GetObject("Image29.Image"), System.Drawing.Image)
        Me.Image29.Location = New System.Drawing.Point(12, 47)
        Me.Image29.Name = "Image29"
        Me.Image29.Size = New System.Drawing.Size(291, 254)
        Me.Image29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image29.TabIndex = 24
        Me.Image29.TabStop = False
        Me.Image30.Image = CType(resources.GetObject("Image30.Image"), System.Drawing.Image)
        Me.Image30.Location = New System.Drawing.Point(12, 47)
        Me.Image30.Name = "Image30"
        Me.Image30.Size = New System.Drawing.Size(291, 254)
        Me.Image30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image30.TabIndex = 24
        Me.Image30.TabStop = False
        Me.Image31.Image = CType(resources.GetObject("Image31.Image"), System.Drawing.Image)
        Me.Image31.Location = New System.Drawing.Point(12, 47)
        Me.Image31.Name = "Image31"
        Me.Image31.Size = New System.Drawing.Size(291, 254)
        Me.Image31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image31.TabIndex = 24
        Me.Image31.TabStop = False
        Me.Image32.Image = CType(resources.GetObject("Image32.Image"), System.Drawing.Image)
        Me.Image32.Location = New System.Drawing.Point(12, 47)
        Me.Image32.Name = "Image32"
        Me.Image32.Size = New System.Drawing.Size(291, 254)
        Me.Image32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image32.TabIndex = 24
        Me.Image32.TabStop = False
        Me.Image33.Image = CType(resources.GetObject("Image33.Image"), System.Drawing.Image)
        Me.Image33.Location = New System.Drawing.Point(12, 47)
        Me.Image33.Name = "Image33"
        Me.Image33.Size = New System.Drawing.Size(291, 254)
        Me.Image33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image33.TabIndex = 24
        Me.Image33.TabStop = False
        Me.Image34.Image = CType(resources.GetObject("Image34.Image"), System.Drawing.Image)
        Me.Image34.Location = New System.Drawing.Point(12, 47)
        Me.Image34.Name = "Image34"
        Me.Image34.Size = New System.Drawing.Size(291, 254)
        Me.Image34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image34.TabIndex = 24
        Me.Image34.TabStop = False
        Me.Image35.Image = CType(resources.GetObject("Image35.Image"), System.Drawing.Image)
        Me.Image35.Location = New System.Drawing.Point(12, 47)
        Me.Image35.Name = "Image35"
        Me.Image35.Size = New System.Drawing.Size(291, 254)
        Me.Image35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image35.TabIndex = 24
        Me.Image35.TabStop = False
        Me.Image36.Image = CType(resources.GetObject("Image36.Image"), System.Drawing.Image)
        Me.Image36.Location = New System.Drawing.Point(12, 47)
        Me.Image36.Name = "Image36"
        Me.Image36.Size = New System.Drawing.Size(291, 254)
        Me.Image36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image36.TabIndex = 24
        Me.Image36.TabStop = False
        Me.Image37.Image = CType(resources.GetObject("Image37.Image"), System.Drawing.Image)
        Me.Image37.Location = New System.Drawing.Point(12, 47)
        Me.Image37.Name = "Image37"
        Me.Image37.Size = New System.Drawing.Size(291, 254)
        Me.Image37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image37.TabIndex = 24
        Me.Image37.TabStop = False
        Me.Image38.Image = CType(resources.GetObject("Image38.Image"), System.Drawing.Image)
        Me.Image38.Location = New System.Drawing.Point(12, 47)
        Me.Image38.Name = "Image38"
        Me.Image38.Size = New System.Drawing.Size(291, 254)
        Me.Image38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image38.TabIndex = 24
        Me.Image38.TabStop = False
        Me.Image39.Image = CType(resources.GetObject("Image39.Image"), System.Drawing.Image)
        Me.Image39.Location = New System.Drawing.Point(12, 47)
        Me.Image39.Name = "Image39"
        Me.Image39.Size = New System.Drawing.Size(291, 254)
        Me.Image39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image39.TabIndex = 24
        Me.Image39.TabStop = False
        Me.Image40.Image = CType(resources.GetObject("Image40.Image"), System.Drawing.Image)
        Me.Image40.Location = New System.Drawing.Point(12, 47)
        Me.Image40.Name = "Image40"
        Me.Image40.Size = New System.Drawing.Size(291, 254)
        Me.Image40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image40.TabIndex = 24
        Me.Image40.TabStop = False
        Me.Image41.Image = CType(resources.GetObject("Image41.Image"), System.Drawing.Image)
        Me.Image41.Location = New System.Drawing.Point(12, 47)
        Me.Image41.Name = "Image41"
        Me.Image41.Size = New System.Drawing.Size(291, 254)
        Me.Image41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image41.TabIndex = 24
        Me.Image41.TabStop = False
        Me.Image42.Image = CType(resources.GetObject("Image42.Image"), System.Drawing.Image)
        Me.Image42.Location = New System.Drawing.Point(12, 47)
        Me.Image42.Name = "Image42"
        Me.Image42.Size = New System.Drawing.Size(291, 254)
        Me.Image42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image42.TabIndex = 24
        Me.Image42.TabStop = False
        Me.Image43.Image = CType(resources.GetObject("Image43.Image"), System.Drawing.Image)
        Me.Image43.Location = New System.Drawing.Point(12, 47)
        Me.Image43.Name = "Image43"
        Me.Image43.Size = New System.Drawing.Size(291, 254)
        Me.Image43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image43.TabIndex = 24
        Me.Image43.TabStop = False
        Me.Image44.Image = CType(resources.GetObject("Image44.Image"), System.Drawing.Image)
        Me.Image44.Location = New System.Drawing.Point(12, 47)
        Me.Image44.Name = "Image44"
        Me.Image44.Size = New System.Drawing.Size(291, 254)
        Me.Image44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image44.TabIndex = 24
        Me.Image44.TabStop = False
        Me.Image45.Image = CType(resources.GetObject("Image45.Image"), System.Drawing.Image)
        Me.Image45.Location = New System.Drawing.Point(12, 47)
        Me.Image45.Name = "Image45"
        Me.Image45.Size = New System.Drawing.Size(291, 254)
        Me.Image45.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image45.TabIndex = 24
        Me.Image45.TabStop = False
        Me.Image46.Image = CType(resources.GetObject("Image46.Image"), System.Drawing.Image)
        Me.Image46.Location = New System.Drawing.Point(12, 47)
        Me.Image46.Name = "Image46"
        Me.Image46.Size = New System.Drawing.Size(291, 254)
        Me.Image46.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image46.TabIndex = 24
        Me.Image46.TabStop = False
        Me.Image47.Image = CType(resources.GetObject("Image47.Image"), System.Drawing.Image)
        Me.Image47.Location = New System.Drawing.Point(12, 47)
        Me.Image47.Name = "Image47"
        Me.Image47.Size = New System.Drawing.Size(291, 254)
        Me.Image47.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image47.TabIndex = 24
        Me.Image47.TabStop = False
        Me.Image48.Image = CType(resources.GetObject("Image48.Image"), System.Drawing.Image)
        Me.Image48.Location = New System.Drawing.Point(12, 47)
        Me.Image48.Name = "Image48"
        Me.Image48.Size = New System.Drawing.Size(291, 254)
        Me.Image48.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image48.TabIndex = 24
        Me.Image48.TabStop = False
        Me.Image49.Image = CType(resources.GetObject("Image49.Image"), System.Drawing.Image)
        Me.Image49.Location = New System.Drawing.Point(12, 47)
        Me.Image49.Name = "Image49"
        Me.Image49.Size = New System.Drawing.Size(291, 254)
        Me.Image49.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image49.TabIndex = 24
        Me.Image49.TabStop = False
        Me.Image50.Image = CType(resources.GetObject("Image50.Image"), System.Drawing.Image)
        Me.Image50.Location = New System.Drawing.Point(12, 47)
        Me.Image50.Name = "Image50"
        Me.Image50.Size = New System.Drawing.Size(291, 254)
        Me.Image50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image50.TabIndex = 24
        Me.Image50.TabStop = False
        Me.Image51.Image = CType(resources.GetObject("Image51.Image"), System.Drawing.Image)
        Me.Image51.Location = New System.Drawing.Point(12, 47)
        Me.Image51.Name = "Image51"
        Me.Image51.Size = New System.Drawing.Size(291, 254)
        Me.Image51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image51.TabIndex = 24
        Me.Image51.TabStop = False
        Me.Image52.Image = CType(resources.GetObject("Image52.Image"), System.Drawing.Image)
        Me.Image52.Location = New System.Drawing.Point(12, 47)
        Me.Image52.Name = "Image52"
        Me.Image52.Size = New System.Drawing.Size(291, 254)
        Me.Image52.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image52.TabIndex = 24
        Me.Image52.TabStop = False
        Me.Image53.Image = CType(resources.GetObject("Image53.Image"), System.Drawing.Image)
        Me.Image53.Location = New System.Drawing.Point(12, 47)
        Me.Image53.Name = "Image53"
        Me.Image53.Size = New System.Drawing.Size(291, 254)
        Me.Image53.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image53.TabIndex = 24
        Me.Image53.TabStop = False
        Me.Image54.Image = CType(resources.GetObject("Image54.Image"), System.Drawing.Image)
        Me.Image54.Location = New System.Drawing.Point(12, 47)
        Me.Image54.Name = "Image54"
        Me.Image54.Size = New System.Drawing.Size(291, 254)
        Me.Image54.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image54.TabIndex = 24
        Me.Image54.TabStop = False
        Me.Image55.Image = CType(resources.GetObject("Image55.Image"), System.Drawing.Image)
        Me.Image55.Location = New System.Drawing.Point(12, 47)
        Me.Image55.Name = "Image55"
        Me.Image55.Size = New System.Drawing.Size(291, 254)
        Me.Image55.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image55.TabIndex = 24
        Me.Image55.TabStop = False
        Me.Image56.Image = CType(resources.GetObject("Image56.Image"), System.Drawing.Image)
        Me.Image56.Location = New System.Drawing.Point(12, 47)
        Me.Image56.Name = "Image56"
        Me.Image56.Size = New System.Drawing.Size(291, 254)
        Me.Image56.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image56.TabIndex = 24
        Me.Image56.TabStop = False
        Me.Image57.Image = CType(resources.GetObject("Image57.Image"), System.Drawing.Image)
        Me.Image57.Location = New System.Drawing.Point(12, 47)
        Me.Image57.Name = "Image57"
        Me.Image57.Size = New System.Drawing.Size(291, 254)
        Me.Image57.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image57.TabIndex = 24
        Me.Image57.TabStop = False
        Me.Image58.Image = CType(resources.GetObject("Image58.Image"), System.Drawing.Image)
        Me.Image58.Location = New System.Drawing.Point(12, 47)
        Me.Image58.Name = "Image58"
        Me.Image58.Size = New System.Drawing.Size(291, 254)
        Me.Image58.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image58.TabIndex = 24
        Me.Image58.TabStop = False
        Me.Image59.Image = CType(resources.GetObject("Image59.Image"), System.Drawing.Image)
        Me.Image59.Location = New System.Drawing.Point(12, 47)
        Me.Image59.Name = "Image59"
        Me.Image59.Size = New System.Drawing.Size(291, 254)
        Me.Image59.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image59.TabIndex = 24
        Me.Image59.TabStop = False
        Me.Image60.Image = CType(resources.GetObject("Image60.Image"), System.Drawing.Image)
        Me.Image60.Location = New System.Drawing.Point(12, 47)
        Me.Image60.Name = "Image60"
        Me.Image60.Size = New System.Drawing.Size(291, 254)
        Me.Image60.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image60.TabIndex = 24
        Me.Image60.TabStop = False
        Me.Image61.Image = CType(resources.GetObject("Image61.Image"), System.Drawing.Image)
        Me.Image61.Location = New System.Drawing.Point(12, 47)
        Me.Image61.Name = "Image61"
        Me.Image61.Size = New System.Drawing.Size(291, 254)
        Me.Image61.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image61.TabIndex = 24
        Me.Image61.TabStop = False
        Me.Image62.Image = CType(resources.GetObject("Image62.Image"), System.Drawing.Image)
        Me.Image62.Location = New System.Drawing.Point(12, 47)
        Me.Image62.Name = "Image62"
        Me.Image62.Size = New System.Drawing.Size(291, 254)
        Me.Image62.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image62.TabIndex = 24
        Me.Image62.TabStop = False
        Me.Image63.Image = CType(resources.GetObject("Image63.Image"), System.Drawing.Image)
        Me.Image63.Location = New System.Drawing.Point(12, 47)
        Me.Image63.Name = "Image63"
        Me.Image63.Size = New System.Drawing.Size(291, 254)
        Me.Image63.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image63.TabIndex = 24
        Me.Image63.TabStop = False
        Me.Image64.Image = CType(resources.GetObject("Image64.Image"), System.Drawing.Image)
        Me.Image64.Location = New System.Drawing.Point(12, 47)
        Me.Image64.Name = "Image64"
        Me.Image64.Size = New System.Drawing.Size(291, 254)
        Me.Image64.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image64.TabIndex = 24
        Me.Image64.TabStop = False
        Me.Image65.Image = CType(resources.GetObject("Image65.Image"), System.Drawing.Image)
        Me.Image65.Location = New System.Drawing.Point(12, 47)
        Me.Image65.Name = "Image65"
        Me.Image65.Size = New System.Drawing.Size(291, 254)
        Me.Image65.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image65.TabIndex = 24
        Me.Image65.TabStop = False
        Me.Image66.Image = CType(resources.GetObject("Image66.Image"), System.Drawing.Image)
        Me.Image66.Location = New System.Drawing.Point(12, 47)
        Me.Image66.Name = "Image66"
        Me.Image66.Size = New System.Drawing.Size(291, 254)
        Me.Image66.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image66.TabIndex = 24
        Me.Image66.TabStop = False
        Me.Image67.Image = CType(resources.GetObject("Image67.Image"), System.Drawing.Image)
        Me.Image67.Location = New System.Drawing.Point(12, 47)
        Me.Image67.Name = "Image67"
        Me.Image67.Size = New System.Drawing.Size(291, 254)
        Me.Image67.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image67.TabIndex = 24
        Me.Image67.TabStop = False
        Me.Image68.Image = CType(resources.GetObject("Image68.Image"), System.Drawing.Image)
        Me.Image68.Location = New System.Drawing.Point(12, 47)
        Me.Image68.Name = "Image68"
        Me.Image68.Size = New System.Drawing.Size(291, 254)
        Me.Image68.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image68.TabIndex = 24
        Me.Image68.TabStop = False
        Me.Image69.Image = CType(resources.GetObject("Image69.Image"), System.Drawing.Image)
        Me.Image69.Location = New System.Drawing.Point(12, 47)
        Me.Image69.Name = "Image69"
        Me.Image69.Size = New System.Drawing.Size(291, 254)
        Me.Image69.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image69.TabIndex = 24
        Me.Image69.TabStop = False
        Me.Image70.Image = CType(resources.GetObject("Image70.Image"), System.Drawing.Image)
        Me.Image70.Location = New System.Drawing.Point(12, 47)
        Me.Image70.Name = "Image70"
        Me.Image70.Size = New System.Drawing.Size(291, 254)
        Me.Image70.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image70.TabIndex = 24
        Me.Image70.TabStop = False
        Me.Image71.Image = CType(resources.GetObject("Image71.Image"), System.Drawing.Image)
        Me.Image71.Location = New System.Drawing.Point(12, 47)
        Me.Image71.Name = "Image71"
        Me.Image71.Size = New System.Drawing.Size(291, 254)
        Me.Image71.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image71.TabIndex = 24
        Me.Image71.TabStop = False
        Me.Image72.Image = CType(resources.GetObject("Image72.Image"), System.Drawing.Image)
        Me.Image72.Location = New System.Drawing.Point(12, 47)
        Me.Image72.Name = "Image72"
        Me.Image72.Size = New System.Drawing.Size(291, 254)
        Me.Image72.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image72.TabIndex = 24
        Me.Image72.TabStop = False
        Me.Image73.Image = CType(resources.GetObject("Image73.Image"), System.Drawing.Image)
        Me.Image73.Location = New System.Drawing.Point(12, 47)
        Me.Image73.Name = "Image73"
        Me.Image73.Size = New System.Drawing.Size(291, 254)
        Me.Image73.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image73.TabIndex = 24
        Me.Image73.TabStop = False
        Me.Image74.Image = CType(resources.GetObject("Image74.Image"), System.Drawing.Image)
        Me.Image74.Location = New System.Drawing.Point(12, 47)
        Me.Image74.Name = "Image74"
        Me.Image74.Size = New System.Drawing.Size(291, 254)
        Me.Image74.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image74.TabIndex = 24
        Me.Image74.TabStop = False
        Me.Image75.Image = CType(resources.GetObject("Image75.Image"), System.Drawing.Image)
        Me.Image75.Location = New System.Drawing.Point(12, 47)
        Me.Image75.Name = "Image75"
        Me.Image75.Size = New System.Drawing.Size(291, 254)
        Me.Image75.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image75.TabIndex = 24
        Me.Image75.TabStop = False
        Me.Image76.Image = CType(resources.GetObject("Image76.Image"), System.Drawing.Image)
        Me.Image76.Location = New System.Drawing.Point(12, 47)
        Me.Image76.Name = "Image76"
        Me.Image76.Size = New System.Drawing.Size(291, 254)
        Me.Image76.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image76.TabIndex = 24
        Me.Image76.TabStop = False
        Me.Image77.Image = CType(resources.GetObject("Image77.Image"), System.Drawing.Image)
        Me.Image77.Location = New System.Drawing.Point(12, 47)
        Me.Image77.Name = "Image77"
        Me.Image77.Size = New System.Drawing.Size(291, 254)
        Me.Image77.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image77.TabIndex = 24
        Me.Image77.TabStop = False
        Me.Image78.Image = CType(resources.GetObject("Image78.Image"), System.Drawing.Image)
        Me.Image78.Location = New System.Drawing.Point(12, 47)
        Me.Image78.Name = "Image78"
        Me.Image78.Size = New System.Drawing.Size(291, 254)
        Me.Image78.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image78.TabIndex = 24
        Me.Image78.TabStop = False
        Me.Image79.Image = CType(resources.GetObject("Image79.Image"), System.Drawing.Image)
        Me.Image79.Location = New System.Drawing.Point(12, 47)
        Me.Image79.Name = "Image79"
        Me.Image79.Size = New System.Drawing.Size(291, 254)
        Me.Image79.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image79.TabIndex = 24
        Me.Image79.TabStop = False
        Me.Image80.Image = CType(resources.GetObject("Image80.Image"), System.Drawing.Image)
        Me.Image80.Location = New System.Drawing.Point(12, 47)
        Me.Image80.Name = "Image80"
        Me.Image80.Size = New System.Drawing.Size(291, 254)
        Me.Image80.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image80.TabIndex = 24
        Me.Image80.TabStop = False
        Me.Image81.Image = CType(resources.GetObject("Image81.Image"), System.Drawing.Image)
        Me.Image81.Location = New System.Drawing.Point(12, 47)
        Me.Image81.Name = "Image81"
        Me.Image81.Size = New System.Drawing.Size(291, 254)
        Me.Image81.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image81.TabIndex = 24
        Me.Image81.TabStop = False
        Me.Image82.Image = CType(resources.GetObject("Image82.Image"), System.Drawing.Image)
        Me.Image82.Location = New System.Drawing.Point(12, 47)
        Me.Image82.Name = "Image82"
        Me.Image82.Size = New System.Drawing.Size(291, 254)
        Me.Image82.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image82.TabIndex = 24
        Me.Image82.TabStop = False
        Me.Image83.Image = CType(resources.GetObject("Image83.Image"), System.Drawing.Image)
        Me.Image83.Location = New System.Drawing.Point(12, 47)
        Me.Image83.Name = "Image83"
        Me.Image83.Size = New System.Drawing.Size(291, 254)
        Me.Image83.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image83.TabIndex = 24
        Me.Image83.TabStop = False
        Me.Image84.Image = CType(resources.GetObject("Image84.Image"), System.Drawing.Image)
        Me.Image84.Location = New System.Drawing.Point(12, 47)
        Me.Image84.Name = "Image84"
        Me.Image84.Size = New System.Drawing.Size(291, 254)
        Me.Image84.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image84.TabIndex = 24
        Me.Image84.TabStop = False
        Me.Image85.Image = CType(resources.GetObject("Image85.Image"), System.Drawing.Image)
        Me.Image85.Location = New System.Drawing.Point(12, 47)
        Me.Image85.Name = "Image85"
        Me.Image85.Size = New System.Drawing.Size(291, 254)
        Me.Image85.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image85.TabIndex = 24
        Me.Image85.TabStop = False
        Me.Image86.Image = CType(resources.GetObject("Image86.Image"), System.Drawing.Image)
        Me.Image86.Location = New System.Drawing.Point(12, 47)
        Me.Image86.Name = "Image86"
        Me.Image86.Size = New System.Drawing.Size(291, 254)
        Me.Image86.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image86.TabIndex = 24
        Me.Image86.TabStop = False
        Me.Image87.Image = CType(resources.GetObject("Image87.Image"), System.Drawing.Image)
        Me.Image87.Location = New System.Drawing.Point(12, 47)
        Me.Image87.Name = "Image87"
        Me.Image87.Size = New System.Drawing.Size(291, 254)
        Me.Image87.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image87.TabIndex = 24
        Me.Image87.TabStop = False
        Me.Image88.Image = CType(resources.GetObject("Image88.Image"), System.Drawing.Image)
        Me.Image88.Location = New System.Drawing.Point(12, 47)
        Me.Image88.Name = "Image88"
        Me.Image88.Size = New System.Drawing.Size(291, 254)
        Me.Image88.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image88.TabIndex = 24
        Me.Image88.TabStop = False
        Me.Image89.Image = CType(resources.GetObject("Image89.Image"), System.Drawing.Image)
        Me.Image89.Location = New System.Drawing.Point(12, 47)
        Me.Image89.Name = "Image89"
        Me.Image89.Size = New System.Drawing.Size(291, 254)
        Me.Image89.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image89.TabIndex = 24
        Me.Image89.TabStop = False
        Me.Image90.Image = CType(resources.GetObject("Image90.Image"), System.Drawing.Image)
        Me.Image90.Location = New System.Drawing.Point(12, 47)
        Me.Image90.Name = "Image90"
        Me.Image90.Size = New System.Drawing.Size(291, 254)
        Me.Image90.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image90.TabIndex = 24
        Me.Image90.TabStop = False
        Me.Image91.Image = CType(resources.GetObject("Image91.Image"), System.Drawing.Image)
        Me.Image91.Location = New System.Drawing.Point(12, 47)
        Me.Image91.Name = "Image91"
        Me.Image91.Size = New System.Drawing.Size(291, 254)
        Me.Image91.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image91.TabIndex = 24
        Me.Image91.TabStop = False
        Me.Image92.Image = CType(resources.GetObject("Image92.Image"), System.Drawing.Image)
        Me.Image92.Location = New System.Drawing.Point(12, 47)
        Me.Image92.Name = "Image92"
        Me.Image92.Size = New System.Drawing.Size(291, 254)
        Me.Image92.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image92.TabIndex = 24
        Me.Image92.TabStop = False
        Me.Image93.Image = CType(resources.GetObject("Image93.Image"), System.Drawing.Image)
        Me.Image93.Location = New System.Drawing.Point(12, 47)
        Me.Image93.Name = "Image93"
        Me.Image93.Size = New System.Drawing.Size(291, 254)
        Me.Image93.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image93.TabIndex = 24
        Me.Image93.TabStop = False
        Me.Image94.Image = CType(resources.GetObject("Image94.Image"), System.Drawing.Image)
        Me.Image94.Location = New System.Drawing.Point(12, 47)
        Me.Image94.Name = "Image94"
        Me.Image94.Size = New System.Drawing.Size(291, 254)
        Me.Image94.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image94.TabIndex = 24
        Me.Image94.TabStop = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(255, 224, 192)
        Me.ClientSize = New System.Drawing.Size(634, 351)
        Me.Controls.Add(Me.Image79)
        Me.Controls.Add(Me.Image94)
        Me.Controls.Add(Me.Image93)
        Me.Controls.Add(Me.Image92)
        Me.Controls.Add(Me.Image91)
        Me.Controls.Add(Me.Image90)
        Me.Controls.Add(Me.Image89)
        Me.Controls.Add(Me.Image88)
        Me.Controls.Add(Me.Image87)
        Me.Controls.Add(Me.Image86)
        Me.Controls.Add(Me.Image85)
        Me.Controls.Add(Me.Image84)
        Me.Controls.Add(Me.Image83)
        Me.Controls.Add(Me.Image82)
        Me.Controls.Add(Me.Image81)
        Me.Controls.Add(Me.Image80)
        Me.Controls.Add(Me.Image78)
        Me.Controls.Add(Me.Image77)
        Me.Controls.Add(Me.Image76)
        Me.Controls.Add(Me.Image75)
        Me.Controls.Add(Me.Image74)
        Me.Controls.Add(Me.Image73)
        Me.Controls.Add(Me.Image72)
        Me.Controls.Add(Me.Image71)
        Me.Controls.Add(Me.Image70)
        Me.Controls.Add(Me.Image69)
        Me.Controls.Add(Me.Image68)
        Me.Controls.Add(Me.Image67)
        Me.Controls.Add(Me.Image66)
        Me.Controls.Add(Me.Image65)
        Me.Controls.Add(Me.Image64)
        Me.Controls.Add(Me.Image63)
        Me.Controls.Add(Me.Image62)
        Me.Controls.Add(Me.Image61)
        Me.Controls.Add(Me.Image60)
        Me.Controls.Add(Me.Image59)
        Me.Controls.Add(Me.Image58)
        Me.Controls.Add(Me.Image57)
        Me.Controls.Add(Me.Image56)
        Me.Controls.Add(Me.Image55)
        Me.Controls.Add(Me.Image54)
        Me.Controls.Add(Me.Image53)
        Me.Controls.Add(Me.Image52)
        Me.Controls.Add(Me.Image51)
        Me.Controls.Add(Me.Image50)
        Me.Controls.Add(Me.Image49)
        Me.Controls.Add(Me.Image48)
        Me.Controls.Add(Me.Image47)
        Me.Controls.Add(Me.Image46)
        Me.Controls.Add(Me.Image45)
        Me.Controls.Add(Me.Image44)
        Me.Controls.Add(Me.Image43)
        Me.Controls.Add(Me.Image42)
        Me.Controls.Add(Me.Image41)
        Me.Controls.Add(Me.Image40)
        Me.Controls.Add(Me.Image39)
        Me.Controls.Add(Me.Image38)
        Me.Controls.Add(Me.Image37)
        Me.Controls.Add(Me.Image36)
        Me.Controls.Add(Me.Image35)
        Me.Controls.Add(Me.Image34)
        Me.Controls.Add(Me.Image33)
        Me.Controls.Add(Me.Image32)
        Me.Controls.Add(Me.Image31)
        Me.Controls.Add(Me.Image30)
        Me.Controls.Add(Me.Image29)
        Me.Controls.Add(Me.Image28)
        Me.Controls.Add(Me.Image27)
        Me.Controls.Add(Me.Image26)
        Me.Controls.Add(Me.Image25)
        Me.Controls.Add(Me.Image24)
        Me.Controls.Add(Me.Image23)
        Me.Controls.Add(Me.Image22)
        Me.Controls.Add(Me.Image21)
        Me.Controls.Add(Me.Image20)
        Me.Controls.Add(Me.Image19)
        Me.Controls.Add(Me.Image18)
        Me.Controls.Add(Me.Image17)
        Me.Controls.Add(Me.Image16)
        Me.Controls.Add(Me.Image15)
        Me.Controls.Add(Me.Image14)
        Me.Controls.Add(Me.Image13)
        Me.Controls.Add(Me.Image12)
        Me.Controls.Add(Me.Image11)
        Me.Controls.Add(Me.Image10)
        Me.Controls.Add(Me.Image9)
        Me.Controls.Add(Me.Image8)
        Me.Controls.Add(Me.Image7)
        Me.Controls.Add(Me.Image6)
        Me.Controls.Add(Me.Image5)
        Me.Controls.Add(Me.Image4)
        Me.Controls.Add(Me.Image3)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.Image2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Enonce)
        Me.Controls.Add(Me.BtnOperation)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(650, 390)
        Me.MinimumSize = New System.Drawing.Size(650, 390)
        Me.Name = "FCrisAnimaux"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "cries of the animals"
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image86, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image89, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image91, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image92, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image93, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image94, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
