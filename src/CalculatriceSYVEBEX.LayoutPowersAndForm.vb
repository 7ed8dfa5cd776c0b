Partial Public Class CalculatriceSYVEBEX
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub LayoutPowersAndForm()
        ' The resource manager is keyed on the form's own type, so each GetObject call below looks
        ' up a named entry, such as "PictureBox39.Image" or "$this.Icon", among the resources
        ' built for this form. The CType casts then turn each result into an Image or an Icon for
        ' the control that uses it.
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalculatriceSYVEBEX))
        ' calpuisance and puinbrea both end up with TabIndex 42, and many boxes below share a
        ' value as well. A tie only matters for controls that can take focus. Tab navigation skips
        ' every text box set Enabled = False here.
        Me.calpuisance.TabIndex = 42
        ' With no border, the box reads as bare text on the page background. That is how these
        ' pages build their sample figures out of separate text boxes.
        Me.puinbrea.BorderStyle = System.Windows.Forms.BorderStyle.None
        ' Disabled and read-only together mean the pupil can neither focus nor type in the box.
        ' Its Text can still be set from code.
        Me.puinbrea.Enabled = False
        ' Microsoft Sans Serif at 14.25 points, bold, with charset byte 0, is the font every
        ' display box in this method uses. A box given a different font would no longer line its
        ' digits up with its neighbours.
        Me.puinbrea.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.puinbrea.ForeColor = System.Drawing.Color.Teal
        ' At (27, 57) with size 85 by 23, the box spans x 27 to 112 and y 57 to 80 inside its
        ' parent.
        Me.puinbrea.Location = New System.Drawing.Point(27, 57)
        ' Multiline is what lets the 23-pixel height stand. A single-line text box would take its
        ' height from the 14.25-point font instead.
        Me.puinbrea.Multiline = True
        Me.puinbrea.Name = "puinbrea"
        Me.puinbrea.ReadOnly = True
        Me.puinbrea.Size = New System.Drawing.Size(85, 23)
        Me.puinbrea.TabIndex = 42
        Me.puinbrea.Text = "5"
        ' Right alignment pushes the "5" against the box's right edge at x 112.
        Me.puinbrea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        ' The first control added sits at the front of the page's z-order. So the white mask,
        ' which covers almost the whole page, hides every sample box added after it for as long as
        ' it is visible.
        Me.TabPage13.Controls.Add(Me.masquepuissanceaddition)
        Me.TabPage13.Controls.Add(Me.puiAdd2)
        Me.TabPage13.Controls.Add(Me.puiAdd1)
        Me.TabPage13.Controls.Add(Me.TextBox40)
        Me.TabPage13.Controls.Add(Me.TextBox38)
        Me.TabPage13.Controls.Add(Me.TextBox34)
        Me.TabPage13.Controls.Add(Me.TextBox30)
        Me.TabPage13.Controls.Add(Me.PuiAdd)
        Me.TabPage13.Controls.Add(Me.PuiAdda2)
        Me.TabPage13.Controls.Add(Me.PuiAddb2)
        Me.TabPage13.Controls.Add(Me.PuiAddb1)
        Me.TabPage13.Controls.Add(Me.PuiAdda1)
        ' A TabControl places and sizes its pages itself, so these bounds record its display area.
        ' The 844 by 277 size is the room the children below must fit in.
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(844, 277)
        Me.TabPage13.TabIndex = 1
        ' This Text becomes the caption on the page's tab.
        Me.TabPage13.Text = "Addition / Soustraction"
        '
        'masquepuissanceaddition
        '
        Me.masquepuissanceaddition.BackColor = System.Drawing.Color.White
        Me.masquepuissanceaddition.BorderStyle = System.Windows.Forms.BorderStyle.None
        ' Disabling the mask means a click on it cannot give it focus or a caret while it covers
        ' the page.
        Me.masquepuissanceaddition.Enabled = False
        Me.masquepuissanceaddition.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.masquepuissanceaddition.ForeColor = System.Drawing.Color.Teal
        ' Placed at (6, 9) with size 827 by 258, the mask spans x 6 to 833 and y 9 to 267. That
        ' leaves 11 pixels at the right and 10 at the bottom of the 844 by 277 page.
        Me.masquepuissanceaddition.Location = New System.Drawing.Point(6, 9)
        Me.masquepuissanceaddition.Multiline = True
        Me.masquepuissanceaddition.Name = "masquepuissanceaddition"
        Me.masquepuissanceaddition.ReadOnly = True
        Me.masquepuissanceaddition.Size = New System.Drawing.Size(827, 258)
        Me.masquepuissanceaddition.TabIndex = 50
        '
        'puiAdd2
        '
        Me.puiAdd2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.puiAdd2.Enabled = False
        Me.puiAdd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.puiAdd2.ForeColor = System.Drawing.Color.Teal
        ' The first row of this page sits at y 74. Left to right it reads: PuiAdda1 "5", TextBox30
        ' "+", PuiAddb1 "5", TextBox34 "=", PuiAdda2, TextBox38 "+", PuiAddb2. puiAdd1 and puiAdd2
        ' each show a "2" raised to y 50, just past a "5". A second row at y 168 holds TextBox40
        ' "=" and PuiAdd.
        Me.puiAdd2.Location = New System.Drawing.Point(323, 50)
        Me.puiAdd2.Multiline = True
        Me.puiAdd2.Name = "puiAdd2"
        Me.puiAdd2.ReadOnly = True
        Me.puiAdd2.Size = New System.Drawing.Size(96, 23)
        Me.puiAdd2.TabIndex = 46
        Me.puiAdd2.Text = "2"
        '
        'puiAdd1
        '
        Me.puiAdd1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.puiAdd1.Enabled = False
        Me.puiAdd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.puiAdd1.ForeColor = System.Drawing.Color.Teal
        ' puiAdd1 starts at x 100, which is 3 pixels left of PuiAdda1's right edge at 103 (18 +
        ' 85), and sits 24 pixels higher. So its "2" lands just above and after the right-aligned
        ' "5".
        Me.puiAdd1.Location = New System.Drawing.Point(100, 50)
        Me.puiAdd1.Multiline = True
        Me.puiAdd1.Name = "puiAdd1"
        Me.puiAdd1.ReadOnly = True
        Me.puiAdd1.Size = New System.Drawing.Size(96, 23)
        Me.puiAdd1.TabIndex = 46
        Me.puiAdd1.Text = "2"
        '
        'TextBox40
        '
        Me.TextBox40.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox40.Enabled = False
        Me.TextBox40.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox40.ForeColor = System.Drawing.Color.Teal
        ' At x 429 this "=" sits straight below TextBox34's "=" on the first row, 92 pixels lower
        ' (168 minus 76), so both equals signs share one column.
        Me.TextBox40.Location = New System.Drawing.Point(429, 168)
        Me.TextBox40.Multiline = True
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.ReadOnly = True
        Me.TextBox40.Size = New System.Drawing.Size(28, 23)
        Me.TextBox40.TabIndex = 47
        Me.TextBox40.Text = "="
        Me.TextBox40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox38
        '
        Me.TextBox38.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox38.Enabled = False
        Me.TextBox38.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox38.ForeColor = System.Drawing.Color.Teal
        ' TextBox38 at x 628 falls in the gap between PuiAdda2 (x 473 to 608) and PuiAddb2 (x 678
        ' to 822), keeping the "+" clear of both blank slots.
        Me.TextBox38.Location = New System.Drawing.Point(628, 75)
        Me.TextBox38.Multiline = True
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.ReadOnly = True
        Me.TextBox38.Size = New System.Drawing.Size(28, 23)
        Me.TextBox38.TabIndex = 47
        Me.TextBox38.Text = "+"
        Me.TextBox38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox34
        '
        Me.TextBox34.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox34.Enabled = False
        Me.TextBox34.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox34.ForeColor = System.Drawing.Color.Teal
        Me.TextBox34.Location = New System.Drawing.Point(429, 76)
        Me.TextBox34.Multiline = True
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.ReadOnly = True
        Me.TextBox34.Size = New System.Drawing.Size(28, 23)
        Me.TextBox34.TabIndex = 47
        Me.TextBox34.Text = "="
        Me.TextBox34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox30
        '
        Me.TextBox30.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox30.Enabled = False
        Me.TextBox30.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox30.ForeColor = System.Drawing.Color.Teal
        Me.TextBox30.Location = New System.Drawing.Point(204, 74)
        Me.TextBox30.Multiline = True
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.ReadOnly = True
        Me.TextBox30.Size = New System.Drawing.Size(28, 23)
        Me.TextBox30.TabIndex = 47
        Me.TextBox30.Text = "+"
        ' The 28-pixel operator boxes are centred, so a single "+" or "=" sits in the middle of
        ' its slot whatever the font width.
        Me.TextBox30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PuiAdd
        '
        Me.PuiAdd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PuiAdd.Enabled = False
        Me.PuiAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PuiAdd.ForeColor = System.Drawing.Color.Teal
        ' PuiAdd gets no Text here, so it starts empty. PuiAdda2 and PuiAddb2 on the first row
        ' also start empty, unlike the boxes holding sample digits.
        Me.PuiAdd.Location = New System.Drawing.Point(478, 168)
        Me.PuiAdd.Multiline = True
        Me.PuiAdd.Name = "PuiAdd"
        Me.PuiAdd.ReadOnly = True
        ' The empty boxes are 21 pixels high instead of 23, so the blank slots are 2 pixels
        ' shorter than the boxes that show sample digits.
        Me.PuiAdd.Size = New System.Drawing.Size(130, 21)
        Me.PuiAdd.TabIndex = 44
        Me.PuiAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PuiAdda2
        '
        Me.PuiAdda2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PuiAdda2.Enabled = False
        Me.PuiAdda2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PuiAdda2.ForeColor = System.Drawing.Color.Teal
        Me.PuiAdda2.Location = New System.Drawing.Point(473, 76)
        Me.PuiAdda2.Multiline = True
        Me.PuiAdda2.Name = "PuiAdda2"
        Me.PuiAdda2.ReadOnly = True
        ' PuiAdda2 spans x 473 to 608. At 135 pixels it is wider than the 85-pixel boxes that hold
        ' a single "5".
        Me.PuiAdda2.Size = New System.Drawing.Size(135, 21)
        Me.PuiAdda2.TabIndex = 44
        Me.PuiAdda2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PuiAddb2
        '
        Me.PuiAddb2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PuiAddb2.Enabled = False
        Me.PuiAddb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PuiAddb2.ForeColor = System.Drawing.Color.Teal
        Me.PuiAddb2.Location = New System.Drawing.Point(678, 74)
        Me.PuiAddb2.Multiline = True
        Me.PuiAddb2.Name = "PuiAddb2"
        Me.PuiAddb2.ReadOnly = True
        ' PuiAddb2 ends at x 822 (678 + 144). That is inside the mask's right edge at 833, so the
        ' mask still covers it completely.
        Me.PuiAddb2.Size = New System.Drawing.Size(144, 21)
        Me.PuiAddb2.TabIndex = 44
        Me.PuiAddb2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PuiAddb1
        '
        Me.PuiAddb1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PuiAddb1.Enabled = False
        Me.PuiAddb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PuiAddb1.ForeColor = System.Drawing.Color.Teal
        ' PuiAddb1 spans x 241 to 326. puiAdd2 at x 323 starts 3 pixels before that edge, the same
        ' offset puiAdd1 has over PuiAdda1.
        Me.PuiAddb1.Location = New System.Drawing.Point(241, 74)
        Me.PuiAddb1.Multiline = True
        Me.PuiAddb1.Name = "PuiAddb1"
        Me.PuiAddb1.ReadOnly = True
        Me.PuiAddb1.Size = New System.Drawing.Size(85, 23)
        Me.PuiAddb1.TabIndex = 45
        Me.PuiAddb1.Text = "5"
        ' Right alignment keeps each "5" against the edge nearest its raised "2", whatever width
        ' the digit has in this font.
        Me.PuiAddb1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PuiAdda1
        '
        Me.PuiAdda1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PuiAdda1.Enabled = False
        Me.PuiAdda1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PuiAdda1.ForeColor = System.Drawing.Color.Teal
        Me.PuiAdda1.Location = New System.Drawing.Point(18, 74)
        Me.PuiAdda1.Multiline = True
        Me.PuiAdda1.Name = "PuiAdda1"
        Me.PuiAdda1.ReadOnly = True
        Me.PuiAdda1.Size = New System.Drawing.Size(85, 23)
        Me.PuiAdda1.TabIndex = 45
        Me.PuiAdda1.Text = "5"
        Me.PuiAdda1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage14
        '
        Me.TabPage14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        ' As on the previous page, the mask is added first, so it stands in front of the eleven
        ' sample boxes added after it.
        Me.TabPage14.Controls.Add(Me.masquemultiplication)
        Me.TabPage14.Controls.Add(Me.TextBox44)
        Me.TabPage14.Controls.Add(Me.TextBox41)
        Me.TabPage14.Controls.Add(Me.TextBox28)
        Me.TabPage14.Controls.Add(Me.TextBox31)
        Me.TabPage14.Controls.Add(Me.TextBox43)
        Me.TabPage14.Controls.Add(Me.TextBox33)
        Me.TabPage14.Controls.Add(Me.TextBox42)
        Me.TabPage14.Controls.Add(Me.TextBox35)
        Me.TabPage14.Controls.Add(Me.TextBox39)
        Me.TabPage14.Controls.Add(Me.TextBox36)
        Me.TabPage14.Controls.Add(Me.TextBox37)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage14.Size = New System.Drawing.Size(844, 277)
        Me.TabPage14.TabIndex = 2
        ' This caption is shown on the page's tab.
        Me.TabPage14.Text = "Multiplication"
        '
        'masquemultiplication
        '
        Me.masquemultiplication.BackColor = System.Drawing.Color.White
        Me.masquemultiplication.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masquemultiplication.Enabled = False
        Me.masquemultiplication.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.masquemultiplication.ForeColor = System.Drawing.Color.Teal
        ' The mask has the same bounds as the other masks, x 6 to 833 and y 9 to 267, so all three
        ' pages are hidden the same way.
        Me.masquemultiplication.Location = New System.Drawing.Point(6, 9)
        Me.masquemultiplication.Multiline = True
        Me.masquemultiplication.Name = "masquemultiplication"
        Me.masquemultiplication.ReadOnly = True
        Me.masquemultiplication.Size = New System.Drawing.Size(827, 258)
        Me.masquemultiplication.TabIndex = 54
        '
        'TextBox44
        '
        Me.TextBox44.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox44.Enabled = False
        Me.TextBox44.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox44.ForeColor = System.Drawing.Color.Teal
        ' The first row sits near y 88. It reads: TextBox37 "5" with TextBox31 "2" raised,
        ' TextBox35 "x", TextBox36 "5" with TextBox28 "4" raised, TextBox33 "=", then TextBox39
        ' "5" with TextBox41 "2 + 4" raised. The second row reads TextBox43 "=", TextBox42 "5",
        ' with TextBox44 "6" raised.
        Me.TextBox44.Location = New System.Drawing.Point(518, 158)
        Me.TextBox44.Multiline = True
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.ReadOnly = True
        Me.TextBox44.Size = New System.Drawing.Size(162, 23)
        Me.TextBox44.TabIndex = 50
        ' The raised "6" is the sum written as "2 + 4" in TextBox41 above it. Changing either
        ' raised sample value means changing TextBox41 and this box to match. For example, raised
        ' values 3 and 4 give "3 + 4" and "7".
        Me.TextBox44.Text = "6"
        '
        'TextBox41
        '
        Me.TextBox41.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox41.Enabled = False
        Me.TextBox41.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox41.ForeColor = System.Drawing.Color.Teal
        ' TextBox41 is 237 pixels wide, spanning x 535 to 772, which leaves room for the longer "2
        ' + 4" text instead of a single digit.
        Me.TextBox41.Location = New System.Drawing.Point(535, 62)
        Me.TextBox41.Multiline = True
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.ReadOnly = True
        Me.TextBox41.Size = New System.Drawing.Size(237, 23)
        Me.TextBox41.TabIndex = 50
        Me.TextBox41.Text = "2 + 4"
        '
        'TextBox28
        '
        Me.TextBox28.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox28.Enabled = False
        Me.TextBox28.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox28.ForeColor = System.Drawing.Color.Teal
        ' TextBox28 starts at x 309, 3 pixels before TextBox36's right edge at 312 (227 + 85). It
        ' sits 24 pixels higher, at y 64 against 88.
        Me.TextBox28.Location = New System.Drawing.Point(309, 64)
        Me.TextBox28.Multiline = True
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.ReadOnly = True
        Me.TextBox28.Size = New System.Drawing.Size(91, 23)
        Me.TextBox28.TabIndex = 50
        Me.TextBox28.Text = "4"
        '
        'TextBox31
        '
        Me.TextBox31.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox31.Enabled = False
        Me.TextBox31.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox31.ForeColor = System.Drawing.Color.Teal
        ' TextBox31 starts at x 96, 3 pixels before TextBox37's right edge at 99 (14 + 85). This
        ' is the same raised offset used throughout these pages.
        Me.TextBox31.Location = New System.Drawing.Point(96, 64)
        Me.TextBox31.Multiline = True
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.ReadOnly = True
        Me.TextBox31.Size = New System.Drawing.Size(81, 23)
        Me.TextBox31.TabIndex = 51
        Me.TextBox31.Text = "2"
        '
        'TextBox43
        '
        Me.TextBox43.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox43.Enabled = False
        Me.TextBox43.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox43.ForeColor = System.Drawing.Color.Teal
        ' Both "=" boxes on this page use x 412, so they stack in one column. The second row is 96
        ' pixels lower (186 minus 90).
        Me.TextBox43.Location = New System.Drawing.Point(412, 186)
        Me.TextBox43.Multiline = True
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.ReadOnly = True
        Me.TextBox43.Size = New System.Drawing.Size(28, 23)
        Me.TextBox43.TabIndex = 52
        Me.TextBox43.Text = "="
        Me.TextBox43.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox33
        '
        Me.TextBox33.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox33.Enabled = False
        Me.TextBox33.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox33.ForeColor = System.Drawing.Color.Teal
        Me.TextBox33.Location = New System.Drawing.Point(412, 90)
        Me.TextBox33.Multiline = True
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.ReadOnly = True
        Me.TextBox33.Size = New System.Drawing.Size(28, 23)
        Me.TextBox33.TabIndex = 52
        Me.TextBox33.Text = "="
        Me.TextBox33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox42
        '
        Me.TextBox42.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox42.Enabled = False
        Me.TextBox42.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox42.ForeColor = System.Drawing.Color.Teal
        ' TextBox42 spans x 451 to 521. TextBox44 starts at 518 and 24 pixels higher, keeping the
        ' 3-pixel overlap for its raised "6".
        Me.TextBox42.Location = New System.Drawing.Point(451, 182)
        Me.TextBox42.Multiline = True
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.ReadOnly = True
        Me.TextBox42.Size = New System.Drawing.Size(70, 23)
        Me.TextBox42.TabIndex = 48
        Me.TextBox42.Text = "5"
        Me.TextBox42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox35
        '
        Me.TextBox35.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox35.Enabled = False
        Me.TextBox35.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox35.ForeColor = System.Drawing.Color.Teal
        ' TextBox35 holds the "x" between the two sample numbers. It is centred in its 28-pixel
        ' slot like the "=" boxes.
        Me.TextBox35.Location = New System.Drawing.Point(190, 88)
        Me.TextBox35.Multiline = True
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.ReadOnly = True
        Me.TextBox35.Size = New System.Drawing.Size(28, 23)
        Me.TextBox35.TabIndex = 53
        Me.TextBox35.Text = "x"
        Me.TextBox35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox39
        '
        Me.TextBox39.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox39.Enabled = False
        Me.TextBox39.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox39.ForeColor = System.Drawing.Color.Teal
        ' TextBox39 "5" spans x 453 to 538. TextBox41 starts at 535 above it, so the raised "2 +
        ' 4" begins at the end of this "5".
        Me.TextBox39.Location = New System.Drawing.Point(453, 86)
        Me.TextBox39.Multiline = True
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.ReadOnly = True
        Me.TextBox39.Size = New System.Drawing.Size(85, 23)
        Me.TextBox39.TabIndex = 48
        Me.TextBox39.Text = "5"
        Me.TextBox39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox36
        '
        Me.TextBox36.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox36.Enabled = False
        Me.TextBox36.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox36.ForeColor = System.Drawing.Color.Teal
        Me.TextBox36.Location = New System.Drawing.Point(227, 88)
        Me.TextBox36.Multiline = True
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.ReadOnly = True
        Me.TextBox36.Size = New System.Drawing.Size(85, 23)
        Me.TextBox36.TabIndex = 48
        Me.TextBox36.Text = "5"
        Me.TextBox36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox37
        '
        Me.TextBox37.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox37.Enabled = False
        Me.TextBox37.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox37.ForeColor = System.Drawing.Color.Teal
        Me.TextBox37.Location = New System.Drawing.Point(14, 88)
        Me.TextBox37.Multiline = True
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.ReadOnly = True
        Me.TextBox37.Size = New System.Drawing.Size(85, 23)
        Me.TextBox37.TabIndex = 49
        Me.TextBox37.Text = "5"
        Me.TextBox37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage15
        '
        Me.TabPage15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        ' The mask goes first again, ahead of fourteen text boxes and three picture boxes, so all
        ' of them stay behind it while it is visible.
        Me.TabPage15.Controls.Add(Me.masquedivision)
        Me.TabPage15.Controls.Add(Me.TextBox57)
        Me.TabPage15.Controls.Add(Me.TextBox55)
        Me.TabPage15.Controls.Add(Me.TextBox45)
        Me.TabPage15.Controls.Add(Me.TextBox56)
        Me.TabPage15.Controls.Add(Me.TextBox54)
        Me.TabPage15.Controls.Add(Me.TextBox47)
        Me.TabPage15.Controls.Add(Me.TextBox53)
        Me.TabPage15.Controls.Add(Me.TextBox48)
        Me.TabPage15.Controls.Add(Me.TextBox27)
        Me.TabPage15.Controls.Add(Me.TextBox52)
        Me.TabPage15.Controls.Add(Me.TextBox49)
        Me.TabPage15.Controls.Add(Me.TextBox15)
        Me.TabPage15.Controls.Add(Me.TextBox51)
        ' The picture boxes are added after the text boxes near them, so a text box that overlaps
        ' a strip draws in front of it. For example, TextBox15, which reaches y 83, covers the top
        ' pixel of PictureBox39, which starts at y 82.
        Me.TabPage15.Controls.Add(Me.PictureBox39)
        Me.TabPage15.Controls.Add(Me.TextBox50)
        Me.TabPage15.Controls.Add(Me.PictureBox44)
        Me.TabPage15.Controls.Add(Me.PictureBox42)
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage15.Size = New System.Drawing.Size(844, 277)
        Me.TabPage15.TabIndex = 3
        ' This caption is shown on the page's tab.
        Me.TabPage15.Text = "Division"
        '
        'masquedivision
        '
        Me.masquedivision.BackColor = System.Drawing.Color.White
        Me.masquedivision.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masquedivision.Enabled = False
        Me.masquedivision.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.masquedivision.ForeColor = System.Drawing.Color.Teal
        ' The mask has the same bounds as on the other pages, so the three columns below, which
        ' stretch from x 84 to about 762, all lie under it.
        Me.masquedivision.Location = New System.Drawing.Point(6, 9)
        Me.masquedivision.Multiline = True
        Me.masquedivision.Name = "masquedivision"
        Me.masquedivision.ReadOnly = True
        Me.masquedivision.Size = New System.Drawing.Size(827, 258)
        Me.masquedivision.TabIndex = 60
        '
        'TextBox57
        '
        Me.TextBox57.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox57.Enabled = False
        Me.TextBox57.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox57.ForeColor = System.Drawing.Color.Teal
        ' The page shows three columns. Each has a "5" over a picture strip over a "5", with a
        ' raised "2" beside the upper number and a raised "4" beside the lower one. The columns
        ' start at x 84, 307 and 617, separated by "=" boxes at x 256 and 573.
        Me.TextBox57.Location = New System.Drawing.Point(699, 91)
        Me.TextBox57.Multiline = True
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.ReadOnly = True
        Me.TextBox57.Size = New System.Drawing.Size(63, 23)
        Me.TextBox57.TabIndex = 57
        Me.TextBox57.Text = "4"
        '
        'TextBox55
        '
        Me.TextBox55.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox55.Enabled = False
        Me.TextBox55.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox55.ForeColor = System.Drawing.Color.Teal
        ' The middle column's raised boxes are 166 wide (x 389 to 555), against 71 in the first
        ' column and 63 in the third. Only that column has room for more than a short value.
        Me.TextBox55.Location = New System.Drawing.Point(389, 95)
        Me.TextBox55.Multiline = True
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.ReadOnly = True
        Me.TextBox55.Size = New System.Drawing.Size(166, 23)
        Me.TextBox55.TabIndex = 57
        Me.TextBox55.Text = "4"
        '
        'TextBox45
        '
        Me.TextBox45.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox45.Enabled = False
        Me.TextBox45.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox45.ForeColor = System.Drawing.Color.Teal
        Me.TextBox45.Location = New System.Drawing.Point(166, 98)
        Me.TextBox45.Multiline = True
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.ReadOnly = True
        Me.TextBox45.Size = New System.Drawing.Size(71, 23)
        Me.TextBox45.TabIndex = 57
        ' TextBox45 starts at x 166, 3 pixels inside TextBox49's right edge at 169 (84 + 85), and
        ' 24 pixels higher, at y 98 against 122.
        Me.TextBox45.Text = "4"
        '
        'TextBox56
        '
        Me.TextBox56.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox56.Enabled = False
        Me.TextBox56.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox56.ForeColor = System.Drawing.Color.Teal
        Me.TextBox56.Location = New System.Drawing.Point(699, 36)
        Me.TextBox56.Multiline = True
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.ReadOnly = True
        Me.TextBox56.Size = New System.Drawing.Size(63, 23)
        Me.TextBox56.TabIndex = 58
        Me.TextBox56.Text = "2"
        '
        'TextBox54
        '
        Me.TextBox54.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox54.Enabled = False
        Me.TextBox54.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox54.ForeColor = System.Drawing.Color.Teal
        Me.TextBox54.Location = New System.Drawing.Point(389, 40)
        Me.TextBox54.Multiline = True
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.ReadOnly = True
        Me.TextBox54.Size = New System.Drawing.Size(166, 23)
        Me.TextBox54.TabIndex = 58
        Me.TextBox54.Text = "2"
        '
        'TextBox47
        '
        Me.TextBox47.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox47.Enabled = False
        Me.TextBox47.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox47.ForeColor = System.Drawing.Color.Teal
        ' TextBox47 starts 3 pixels inside the right edge of TextBox50 (84 + 85 = 169) and 24
        ' pixels higher, at y 36 against 60.
        Me.TextBox47.Location = New System.Drawing.Point(166, 36)
        Me.TextBox47.Multiline = True
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.ReadOnly = True
        Me.TextBox47.Size = New System.Drawing.Size(71, 23)
        Me.TextBox47.TabIndex = 58
        Me.TextBox47.Text = "2"
        '
        'TextBox53
        '
        Me.TextBox53.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox53.Enabled = False
        Me.TextBox53.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox53.ForeColor = System.Drawing.Color.Teal
        ' This "=" and TextBox48 sit at y 76 and 78. That is level with the picture strips,
        ' between the upper and lower numbers of the columns on either side.
        Me.TextBox53.Location = New System.Drawing.Point(573, 76)
        Me.TextBox53.Multiline = True
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.ReadOnly = True
        Me.TextBox53.Size = New System.Drawing.Size(28, 23)
        Me.TextBox53.TabIndex = 59
        Me.TextBox53.Text = "="
        Me.TextBox53.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox48
        '
        Me.TextBox48.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox48.Enabled = False
        Me.TextBox48.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox48.ForeColor = System.Drawing.Color.Teal
        Me.TextBox48.Location = New System.Drawing.Point(256, 78)
        Me.TextBox48.Multiline = True
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.ReadOnly = True
        Me.TextBox48.Size = New System.Drawing.Size(28, 23)
        Me.TextBox48.TabIndex = 59
        Me.TextBox48.Text = "="
        Me.TextBox48.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox27
        '
        Me.TextBox27.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox27.Enabled = False
        Me.TextBox27.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox27.ForeColor = System.Drawing.Color.Teal
        Me.TextBox27.Location = New System.Drawing.Point(617, 115)
        Me.TextBox27.Multiline = True
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.ReadOnly = True
        Me.TextBox27.Size = New System.Drawing.Size(85, 23)
        Me.TextBox27.TabIndex = 55
        Me.TextBox27.Text = "5"
        Me.TextBox27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox52
        '
        Me.TextBox52.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox52.Enabled = False
        Me.TextBox52.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox52.ForeColor = System.Drawing.Color.Teal
        ' The lower numbers sit at y 122, 119 and 115 in the three columns. Each sits below its
        ' picture strip, with the raised "4" boxes 24 pixels above each one.
        Me.TextBox52.Location = New System.Drawing.Point(307, 119)
        Me.TextBox52.Multiline = True
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.ReadOnly = True
        Me.TextBox52.Size = New System.Drawing.Size(85, 23)
        Me.TextBox52.TabIndex = 55
        Me.TextBox52.Text = "5"
        Me.TextBox52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox49
        '
        Me.TextBox49.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox49.Enabled = False
        Me.TextBox49.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox49.ForeColor = System.Drawing.Color.Teal
        Me.TextBox49.Location = New System.Drawing.Point(84, 122)
        Me.TextBox49.Multiline = True
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.ReadOnly = True
        Me.TextBox49.Size = New System.Drawing.Size(85, 23)
        Me.TextBox49.TabIndex = 55
        Me.TextBox49.Text = "5"
        Me.TextBox49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox15
        '
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox15.Enabled = False
        Me.TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.ForeColor = System.Drawing.Color.Teal
        ' The upper numbers sit at y 60, 64 and 60. The middle column is 4 pixels lower, and its
        ' strip is shifted down with it.
        Me.TextBox15.Location = New System.Drawing.Point(617, 60)
        Me.TextBox15.Multiline = True
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(85, 23)
        Me.TextBox15.TabIndex = 56
        Me.TextBox15.Text = "5"
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox51
        '
        Me.TextBox51.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox51.Enabled = False
        Me.TextBox51.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox51.ForeColor = System.Drawing.Color.Teal
        Me.TextBox51.Location = New System.Drawing.Point(307, 64)
        Me.TextBox51.Multiline = True
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.ReadOnly = True
        Me.TextBox51.Size = New System.Drawing.Size(85, 23)
        Me.TextBox51.TabIndex = 56
        Me.TextBox51.Text = "5"
        Me.TextBox51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBox39
        '
        Me.PictureBox39.Image = CType(resources.GetObject("PictureBox39.Image"), System.Drawing.Image)
        ' PictureBox39 spans y 82 to 92, between TextBox15 above (ending at y 83) and TextBox27
        ' below (starting at y 115). It shares their x of 617 but is 130 wide against their 85, so
        ' it reaches 45 pixels further right.
        Me.PictureBox39.Location = New System.Drawing.Point(617, 82)
        Me.PictureBox39.Name = "PictureBox39"
        Me.PictureBox39.Size = New System.Drawing.Size(130, 10)
        ' StretchImage scales the stored image to exactly 130 by 10 whatever its own pixel size,
        ' so a strip's length changes with Size alone.
        Me.PictureBox39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox39.TabIndex = 51
        ' TabStop False keeps the picture out of Tab navigation.
        Me.PictureBox39.TabStop = False
        '
        'TextBox50
        '
        Me.TextBox50.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox50.Enabled = False
        Me.TextBox50.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox50.ForeColor = System.Drawing.Color.Teal
        Me.TextBox50.Location = New System.Drawing.Point(84, 60)
        Me.TextBox50.Multiline = True
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.ReadOnly = True
        Me.TextBox50.Size = New System.Drawing.Size(85, 23)
        Me.TextBox50.TabIndex = 56
        Me.TextBox50.Text = "5"
        Me.TextBox50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBox44
        '
        Me.PictureBox44.Image = CType(resources.GetObject("PictureBox44.Image"), System.Drawing.Image)
        ' PictureBox44 is at y 86, 4 pixels lower than PictureBox39. That matches its column,
        ' whose numbers also sit 4 pixels lower (64 and 119 against 60 and 115).
        Me.PictureBox44.Location = New System.Drawing.Point(307, 86)
        Me.PictureBox44.Name = "PictureBox44"
        Me.PictureBox44.Size = New System.Drawing.Size(130, 10)
        Me.PictureBox44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox44.TabIndex = 51
        Me.PictureBox44.TabStop = False
        '
        'PictureBox42
        '
        Me.PictureBox42.Image = CType(resources.GetObject("PictureBox42.Image"), System.Drawing.Image)
        ' PictureBox42 shares x 84 with TextBox50 above it and TextBox49 below it, and spans y 86
        ' to 96 between them.
        Me.PictureBox42.Location = New System.Drawing.Point(84, 86)
        Me.PictureBox42.Name = "PictureBox42"
        Me.PictureBox42.Size = New System.Drawing.Size(130, 10)
        Me.PictureBox42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox42.TabIndex = 51
        Me.PictureBox42.TabStop = False
        '
        'ListView2
        '
        Me.ListView2.Location = New System.Drawing.Point(839, 275)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(33, 31)
        Me.ListView2.TabIndex = 51
        Me.ListView2.UseCompatibleStateImageBehavior = False
        ' ListView2 is hidden. At (839, 275) with size 33 by 31, it would occupy x 839 to 872 and
        ' y 275 to 306 of the 884 by 641 client area.
        Me.ListView2.Visible = False
        '
        'cacher5
        '
        Me.cacher5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cacher5.Location = New System.Drawing.Point(5, 6)
        Me.cacher5.Multiline = True
        Me.cacher5.Name = "cacher5"
        ' cacher5 at (5, 6) with size 833 by 267 reaches x 838 and y 273, nearly the full 844 by
        ' 277 of a tab page. With no border, it reads as a plain covering area.
        Me.cacher5.Size = New System.Drawing.Size(833, 267)
        Me.cacher5.TabIndex = 52
        '
        'CalculatriceSYVEBEX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        ' With AutoScaleMode.Font, the layout was measured against a font whose average character
        ' is 6 by 13 pixels. At run time every size and position is scaled by the actual font's
        ' measure over those numbers. For example, a 7 by 15 font stretches widths by 7/6 and
        ' heights by 15/13.
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ' The triple 255, 224, 192 is the same colour given to the three tab pages in this method.
        ' The three-argument FromArgb makes it fully opaque, so the pages and the form share one
        ' background.
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        ' ClientSize sets the inner area. The equal MinimumSize and MaximumSize below then hold
        ' the outer size at exactly 900 by 680.
        Me.ClientSize = New System.Drawing.Size(884, 641)
        ' Controls added earlier stand in front of later ones in the z-order. So ListView2,
        ' ImageFormule2 and ImageFormule draw above everything added after them, and Puissances,
        ' added last, lies behind any control it overlaps.
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.ImageFormule2)
        Me.Controls.Add(Me.ImageFormule)
        ' BtnValider is switched on and off by the TextChanged handler that the input boxes share.
        ' Its Click copies the typed values into the form's numeric fields.
        Me.Controls.Add(Me.BtnValider)
        ' BtnEffacer clears Nbre1 through Nbre7, but not the Entree boxes, and hides ImageFormule.
        Me.Controls.Add(Me.BtnEffacer)
        ' BtnReponse is enabled at the start of every BtnValider click, before any box is read,
        ' even when Choix is at index 0.
        Me.Controls.Add(Me.BtnReponse)
        Me.Controls.Add(Me.Chrono)
        Me.Controls.Add(Me.Demonstration)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.DistBM)
        Me.Controls.Add(Me.DistBN)
        Me.Controls.Add(Me.equa2)
        Me.Controls.Add(Me.equa1)
        Me.Controls.Add(Me.Ordre)
        Me.Controls.Add(Me.Hauteur)
        Me.Controls.Add(Me.DistAC)
        Me.Controls.Add(Me.DistMN)
        Me.Controls.Add(Me.Masquer3)
        ' ValeurACalculer and Choix are the two lists whose SelectedIndex values decide, in the
        ' click, text-change and key-press handlers, which boxes are read, which are required and
        ' which accept only digits and Backspace.
        Me.Controls.Add(Me.ValeurACalculer)
        Me.Controls.Add(Me.Choix)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.RaterPerimetre)
        Me.Controls.Add(Me.RaterSurface)
        Me.Controls.Add(Me.Masquer2)
        Me.Controls.Add(Me.masquer1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Reponse2Ok)
        Me.Controls.Add(Me.Formule)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TriangleEquilateral)
        Me.Controls.Add(Me.TriangleIsocele)
        Me.Controls.Add(Me.TriangleQuelconque)
        Me.Controls.Add(Me.Image2)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.ImageRater)
        Me.Controls.Add(Me.ImageTrouver)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.TexteTrouver)
        Me.Controls.Add(Me.TexteRater)
        Me.Controls.Add(Me.Enoncer)
        ' Nbre7 raises the shared TextChanged handler, but BtnValider_Click never reads it. The
        ' click reads the other Nbre boxes through Val, which yields 0 for empty or non-numeric
        ' text.
        Me.Controls.Add(Me.Nbre7)
        Me.Controls.Add(Me.Nbre6)
        Me.Controls.Add(Me.Nbre5)
        Me.Controls.Add(Me.Nbre4)
        Me.Controls.Add(Me.Nbre3)
        Me.Controls.Add(Me.Nbre2)
        ' Entree7 is added between Nbre2 and Nbre1, so it sits between them in the z-order where
        ' they overlap.
        Me.Controls.Add(Me.Entree7)
        Me.Controls.Add(Me.Nbre1)
        Me.Controls.Add(Me.Entree6)
        Me.Controls.Add(Me.Entree5)
        Me.Controls.Add(Me.Entree4)
        Me.Controls.Add(Me.Entree3)
        Me.Controls.Add(Me.Entree2)
        ' Among the Entree boxes, the handlers read only Entree1 and Entree2, and those accept
        ' only digits and Backspace while Choix is at index 12.
        Me.Controls.Add(Me.Entree1)
        ' BtnAide shows a message only when Choix is at index 8 and ValeurACalculer is at 1 or 2.
        ' Any other selection makes its click do nothing.
        Me.Controls.Add(Me.BtnAide)
        Me.Controls.Add(Me.ReponseOk)
        Me.Controls.Add(Me.Tampon2Ok)
        Me.Controls.Add(Me.Solution)
        Me.Controls.Add(Me.Tampon2)
        Me.Controls.Add(Me.Tampon1)
        Me.Controls.Add(Me.Haut)
        Me.Controls.Add(Me.Lon3)
        Me.Controls.Add(Me.Lon2)
        Me.Controls.Add(Me.Lon1)
        ' S1 and S2 receive the two equation lines built by BtnValider_Click when Choix is at
        ' index 1. For example, coefficients 1, 5 and -2 give "1x + 5y - 2 = 0".
        Me.Controls.Add(Me.S2)
        Me.Controls.Add(Me.S1)
        Me.Controls.Add(Me.Acollade)
        Me.Controls.Add(Me.Reponse2)
        Me.Controls.Add(Me.Reponse)
        Me.Controls.Add(Me.SolutionQuestion)
        Me.Controls.Add(Me.RacineCarre)
        Me.Controls.Add(Me.Fraction)
        Me.Controls.Add(Me.Systeme)
        Me.Controls.Add(Me.Figure)
        Me.Controls.Add(Me.Puissances)
        ' "$this.Icon" is the resource key for the form's own icon, which is shown in the title
        ' bar.
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        ' With MaximizeBox off and equal minimum and maximum sizes, the user can neither enlarge
        ' nor shrink the window, so the fixed pixel positions above never have to reflow.
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(900, 680)
        Me.MinimumSize = New System.Drawing.Size(900, 680)
        Me.Name = "CalculatriceSYVEBEX"
        ' CenterScreen places the form in the middle of the screen when it is first shown.
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calculatrice SYVEBEX"
        ' EndInit on each picture box comes after all of its properties have been set, so each box
        ' finishes initialisation with its final image, size and mode.
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Acollade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TriangleQuelconque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TriangleIsocele, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TriangleEquilateral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) re-enables layout on the container without running the pending
        ' layout at once. The later PerformLayout calls run it.
        Me.Systeme.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        ' Each tab page gets PerformLayout right after resuming, while tab containers such as
        ' Systeme, Fraction and RacineCarre are only resumed.
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Figure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageFormule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageFormule2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Fraction.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.RacineCarre.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.SymboleRac4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SymboleRac6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SymboleRac3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SymboleRac5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SymboleRac7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SymboleRac2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SymboleRac1, System.ComponentModel.ISupportInitialize).EndInit()
        ' Operation is resumed and laid out straight away, the same as a tab page.
        Me.Operation.ResumeLayout(False)
        Me.Operation.PerformLayout()
        CType(Me.racine6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.racine5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.racine7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.racine4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.racine3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.racine2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.racine1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.RacineDiv7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RacineDiv6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RacineDiv4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RacineDiv5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RacineDiv2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RacineDiv3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RacineDiv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        CType(Me.RacineConj4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RacineConj3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RacineConj2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RacineConj1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Puissances.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        ' The three pages set up in this method are resumed and laid out in the same order they
        ' were filled.
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        ' The three strip pictures on the division page finish initialisation after that page has
        ' been laid out.
        CType(Me.PictureBox39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox42, System.ComponentModel.ISupportInitialize).EndInit()
        ' The form itself is resumed last, after every child container.
        Me.ResumeLayout(False)
        ' A single PerformLayout on the form then lays out the whole client area once, with every
        ' child's settings already in place.
        Me.PerformLayout()

    End Sub

End Class
