Partial Public Class PrimaireDevoirFuturSimpleIndicatif
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrimaireDevoirFuturSimpleIndicatif))
        Me.Nombre1 = New System.Windows.Forms.TextBox
        Me.Nombre2 = New System.Windows.Forms.TextBox
        Me.Signe = New System.Windows.Forms.Label
        Me.Egal = New System.Windows.Forms.Label
        Me.ReponseOk = New System.Windows.Forms.TextBox
        Me.BtnReponse = New System.Windows.Forms.Button
        Me.BtnOperation = New System.Windows.Forms.Button
        Me.Reponse = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.NiveauFait = New System.Windows.Forms.ComboBox
        Me.TexteRater = New System.Windows.Forms.Label
        Me.TexteTrouver = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Chrono = New System.Windows.Forms.TextBox
        Me.TempsFini = New System.Windows.Forms.Label
        Me.masquer = New System.Windows.Forms.TextBox
        Me.NomUtilisateur = New System.Windows.Forms.Label
        Me.MatiereFait = New System.Windows.Forms.ComboBox
        Me.LessonFait = New System.Windows.Forms.ComboBox
        Me.DateDuJour = New System.Windows.Forms.Label
        Me.EnonceFait = New System.Windows.Forms.RichTextBox
        Me.ReponseEnonce = New System.Windows.Forms.TextBox
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader53 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader54 = New System.Windows.Forms.ColumnHeader
        Me.Observation = New System.Windows.Forms.TextBox
        Me.Point = New System.Windows.Forms.TextBox
        Me.OperationFait = New System.Windows.Forms.TextBox
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader
        Me.ListView3 = New System.Windows.Forms.ListView
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader
        Me.ListView4 = New System.Windows.Forms.ListView
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader45 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader46 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader47 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader48 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader49 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader50 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader51 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader52 = New System.Windows.Forms.ColumnHeader
        Me.Temps = New System.Windows.Forms.TextBox
        Me.ImageRater = New System.Windows.Forms.PictureBox
        Me.ImageTrouver = New System.Windows.Forms.PictureBox
        Me.ResteOk = New System.Windows.Forms.TextBox
        Me.Reste = New System.Windows.Forms.TextBox
        Me.ListView19 = New System.Windows.Forms.ListView
        Me.ColumnHeader235 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader236 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader237 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader238 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader239 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader240 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader241 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader242 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader243 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader244 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader245 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader246 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader247 = New System.Windows.Forms.ColumnHeader
        Me.ListView18 = New System.Windows.Forms.ListView
        Me.ColumnHeader222 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader223 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader224 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader225 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader226 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader227 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader228 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader229 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader230 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader231 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader232 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader233 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader234 = New System.Windows.Forms.ColumnHeader
        Me.ListView17 = New System.Windows.Forms.ListView
        Me.ColumnHeader209 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader210 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader211 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader212 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader213 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader214 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader215 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader216 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader217 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader218 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader219 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader220 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader221 = New System.Windows.Forms.ColumnHeader
        Me.ListView16 = New System.Windows.Forms.ListView
        Me.ColumnHeader196 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader197 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader198 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader199 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader200 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader201 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader202 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader203 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader204 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader205 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader206 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader207 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader208 = New System.Windows.Forms.ColumnHeader
        Me.ListView15 = New System.Windows.Forms.ListView
        Me.ColumnHeader183 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader184 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader185 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader186 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader187 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader188 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader189 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader190 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader191 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader192 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader193 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader194 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader195 = New System.Windows.Forms.ColumnHeader
        Me.ListView14 = New System.Windows.Forms.ListView
        Me.ColumnHeader170 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader171 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader172 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader173 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader174 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader175 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader176 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader177 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader178 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader179 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader180 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader181 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader182 = New System.Windows.Forms.ColumnHeader
        Me.ListView13 = New System.Windows.Forms.ListView
        Me.ColumnHeader157 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader158 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader159 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader160 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader161 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader162 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader163 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader164 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader165 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader166 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader167 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader168 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader169 = New System.Windows.Forms.ColumnHeader
        Me.ListView12 = New System.Windows.Forms.ListView
        Me.ColumnHeader144 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader145 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader146 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader147 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader148 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader149 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader150 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader151 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader152 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader153 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader154 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader155 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader156 = New System.Windows.Forms.ColumnHeader
        Me.ListView11 = New System.Windows.Forms.ListView
        Me.ColumnHeader131 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader132 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader133 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader134 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader135 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader136 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader137 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader138 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader139 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader140 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader141 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader142 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader143 = New System.Windows.Forms.ColumnHeader
        Me.ListView10 = New System.Windows.Forms.ListView
        Me.ColumnHeader118 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader119 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader120 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader121 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader122 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader123 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader124 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader125 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader126 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader127 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader128 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader129 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader130 = New System.Windows.Forms.ColumnHeader
        Me.ListView9 = New System.Windows.Forms.ListView
        Me.ColumnHeader105 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader106 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader107 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader108 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader109 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader110 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader111 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader112 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader113 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader114 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader115 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader116 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader117 = New System.Windows.Forms.ColumnHeader
        Me.ListView8 = New System.Windows.Forms.ListView
        Me.ColumnHeader92 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader93 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader94 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader95 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader96 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader97 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader98 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader99 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader100 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader101 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader102 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader103 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader104 = New System.Windows.Forms.ColumnHeader
        Me.ListView7 = New System.Windows.Forms.ListView
        Me.ColumnHeader79 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader80 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader81 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader82 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader83 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader84 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader85 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader86 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader87 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader88 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader89 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader90 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader91 = New System.Windows.Forms.ColumnHeader
        Me.ListView6 = New System.Windows.Forms.ListView
        Me.ColumnHeader66 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader67 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader68 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader69 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader70 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader71 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader72 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader73 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader74 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader75 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader76 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader77 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader78 = New System.Windows.Forms.ColumnHeader
        Me.ListView5 = New System.Windows.Forms.ListView
        Me.ColumnHeader55 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader56 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader57 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader58 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader59 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader60 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader61 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader62 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader63 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader64 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader65 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader300 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader301 = New System.Windows.Forms.ColumnHeader
        Me.ListView24 = New System.Windows.Forms.ListView
        Me.ColumnHeader302 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader303 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader304 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader305 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader306 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader307 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader308 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader309 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader310 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader311 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader312 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader313 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader314 = New System.Windows.Forms.ColumnHeader
        Me.ListView25 = New System.Windows.Forms.ListView
        Me.ColumnHeader315 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader316 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader317 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader318 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader319 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader320 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader321 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader322 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader323 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader324 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader325 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader326 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader327 = New System.Windows.Forms.ColumnHeader
        Me.ListView26 = New System.Windows.Forms.ListView
        Me.ColumnHeader328 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader329 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader330 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader331 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader332 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader333 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader334 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader335 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader336 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader337 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader338 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader339 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader340 = New System.Windows.Forms.ColumnHeader
        Me.ListView27 = New System.Windows.Forms.ListView
        Me.ColumnHeader341 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader342 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader343 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader344 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader345 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader346 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader347 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader348 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader349 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader350 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader351 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader352 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader353 = New System.Windows.Forms.ColumnHeader
        Me.ListView28 = New System.Windows.Forms.ListView
        Me.ColumnHeader354 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader355 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader356 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader357 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader358 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader359 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader360 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader361 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader362 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader363 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader364 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader365 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader366 = New System.Windows.Forms.ColumnHeader
        Me.ListView29 = New System.Windows.Forms.ListView
        Me.ColumnHeader367 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader368 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader369 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader370 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader371 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader372 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader373 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader374 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader375 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader376 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader377 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader378 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader379 = New System.Windows.Forms.ColumnHeader
        Me.Label1 = New System.Windows.Forms.Label
        Me.Tampon1Ok = New System.Windows.Forms.TextBox
        Me.Tampon2Ok = New System.Windows.Forms.TextBox
        Me.Reponse2 = New System.Windows.Forms.TextBox
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Nombre1
        '
        Me.Nombre1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nombre1.Enabled = False
        Me.Nombre1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre1.ForeColor = System.Drawing.Color.Teal
        Me.Nombre1.Location = New System.Drawing.Point(61, 266)
        Me.Nombre1.Name = "Nombre1"
        Me.Nombre1.ReadOnly = True
        Me.Nombre1.Size = New System.Drawing.Size(122, 22)
        Me.Nombre1.TabIndex = 0
        Me.Nombre1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nombre2
        '
        Me.Nombre2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nombre2.Enabled = False
        Me.Nombre2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre2.ForeColor = System.Drawing.Color.Teal
        Me.Nombre2.Location = New System.Drawing.Point(230, 265)
        Me.Nombre2.Name = "Nombre2"
        Me.Nombre2.ReadOnly = True
        Me.Nombre2.Size = New System.Drawing.Size(122, 22)
        Me.Nombre2.TabIndex = 1
        Me.Nombre2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Signe
        '
        Me.Signe.AutoSize = True
        Me.Signe.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Signe.Location = New System.Drawing.Point(196, 264)
        Me.Signe.Name = "Signe"
        Me.Signe.Size = New System.Drawing.Size(16, 24)
        Me.Signe.TabIndex = 2
        Me.Signe.Text = ":"
        '
        'Egal
        '
        Me.Egal.AutoSize = True
        Me.Egal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Egal.Location = New System.Drawing.Point(363, 264)
        Me.Egal.Name = "Egal"
        Me.Egal.Size = New System.Drawing.Size(22, 24)
        Me.Egal.TabIndex = 3
        Me.Egal.Text = "="
        '
        'ReponseOk
        '
        Me.ReponseOk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk.Enabled = False
        Me.ReponseOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ReponseOk.Location = New System.Drawing.Point(52, 284)
        Me.ReponseOk.Name = "ReponseOk"
        Me.ReponseOk.ReadOnly = True
        Me.ReponseOk.Size = New System.Drawing.Size(122, 22)
        Me.ReponseOk.TabIndex = 4
        Me.ReponseOk.Text = "ReponseOk"
        Me.ReponseOk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ReponseOk.Visible = False
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse.ForeColor = System.Drawing.Color.White
        Me.BtnReponse.Location = New System.Drawing.Point(382, 12)
        Me.BtnReponse.Name = "BtnReponse"
        Me.BtnReponse.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponse.TabIndex = 5
        Me.BtnReponse.Text = "Réponse"
        Me.BtnReponse.UseVisualStyleBackColor = False
        '
        'BtnOperation
        '
        Me.BtnOperation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnOperation.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOperation.ForeColor = System.Drawing.Color.White
        Me.BtnOperation.Location = New System.Drawing.Point(536, 12)
        Me.BtnOperation.Name = "BtnOperation"
        Me.BtnOperation.Size = New System.Drawing.Size(134, 33)
        Me.BtnOperation.TabIndex = 6
        Me.BtnOperation.Text = "Suivant"
        Me.BtnOperation.UseVisualStyleBackColor = False
        '
        'Reponse
        '
        Me.Reponse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse.Location = New System.Drawing.Point(178, 124)
        Me.Reponse.Multiline = True
        Me.Reponse.Name = "Reponse"
        Me.Reponse.Size = New System.Drawing.Size(309, 24)
        Me.Reponse.TabIndex = 7
        Me.Reponse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Script MT Bold", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Olive
        Me.Label3.Location = New System.Drawing.Point(522, 462)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(252, 33)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Quelle est ta réponse :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Script MT Bold", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(154, 462)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(333, 33)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Addition des nombres niveau :"
        '
        'NiveauFait
        '
        Me.NiveauFait.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NiveauFait.ForeColor = System.Drawing.Color.Fuchsia
        Me.NiveauFait.FormattingEnabled = True
        Me.NiveauFait.Location = New System.Drawing.Point(11, 12)
        Me.NiveauFait.Name = "NiveauFait"
        Me.NiveauFait.Size = New System.Drawing.Size(213, 28)
        Me.NiveauFait.TabIndex = 9
        Me.NiveauFait.Text = "Leçon"
        '
        'TexteRater
        '
        Me.TexteRater.AutoSize = True
        Me.TexteRater.BackColor = System.Drawing.Color.Red
        Me.TexteRater.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteRater.ForeColor = System.Drawing.Color.White
        Me.TexteRater.Location = New System.Drawing.Point(536, 462)
        Me.TexteRater.Name = "TexteRater"
        Me.TexteRater.Size = New System.Drawing.Size(191, 24)
        Me.TexteRater.TabIndex = 8
        Me.TexteRater.Text = "Maasa, tu as fait fort !!!"
        '
        'TexteTrouver
        '
        Me.TexteTrouver.AutoSize = True
        Me.TexteTrouver.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TexteTrouver.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteTrouver.ForeColor = System.Drawing.Color.White
        Me.TexteTrouver.Location = New System.Drawing.Point(536, 462)
        Me.TexteTrouver.Name = "TexteTrouver"
        Me.TexteTrouver.Size = New System.Drawing.Size(195, 24)
        Me.TexteTrouver.TabIndex = 8
        Me.TexteTrouver.Text = "Bravoo, tu as trouvé !!!"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Chrono
        '
        Me.Chrono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Chrono.Enabled = False
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.ForeColor = System.Drawing.Color.Teal
        Me.Chrono.Location = New System.Drawing.Point(274, 18)
        Me.Chrono.Name = "Chrono"
        Me.Chrono.ReadOnly = True
        Me.Chrono.Size = New System.Drawing.Size(56, 22)
        Me.Chrono.TabIndex = 1
        Me.Chrono.Text = "Chrono"
        Me.Chrono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TempsFini
        '
        Me.TempsFini.AutoSize = True
        Me.TempsFini.BackColor = System.Drawing.Color.Magenta
        Me.TempsFini.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempsFini.ForeColor = System.Drawing.Color.White
        Me.TempsFini.Location = New System.Drawing.Point(509, 123)
        Me.TempsFini.Name = "TempsFini"
        Me.TempsFini.Size = New System.Drawing.Size(161, 16)
        Me.TempsFini.TabIndex = 8
        Me.TempsFini.Text = "Désolé, le temps est fini !!!"
        '
        'masquer
        '
        Me.masquer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masquer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masquer.Location = New System.Drawing.Point(620, 322)
        Me.masquer.Multiline = True
        Me.masquer.Name = "masquer"
        Me.masquer.Size = New System.Drawing.Size(65, 31)
        Me.masquer.TabIndex = 11
        '
        'NomUtilisateur
        '
        Me.NomUtilisateur.AutoSize = True
        Me.NomUtilisateur.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NomUtilisateur.ForeColor = System.Drawing.Color.Blue
        Me.NomUtilisateur.Location = New System.Drawing.Point(116, 261)
        Me.NomUtilisateur.Name = "NomUtilisateur"
        Me.NomUtilisateur.Size = New System.Drawing.Size(45, 20)
        Me.NomUtilisateur.TabIndex = 8
        Me.NomUtilisateur.Text = "Nom"
        Me.NomUtilisateur.Visible = False
        '
        'MatiereFait
        '
        Me.MatiereFait.Enabled = False
        Me.MatiereFait.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatiereFait.ForeColor = System.Drawing.Color.Fuchsia
        Me.MatiereFait.FormattingEnabled = True
        Me.MatiereFait.Location = New System.Drawing.Point(178, 239)
        Me.MatiereFait.Name = "MatiereFait"
        Me.MatiereFait.Size = New System.Drawing.Size(162, 28)
        Me.MatiereFait.TabIndex = 9
        Me.MatiereFait.Text = "Matière"
        '
        'LessonFait
        '
        Me.LessonFait.Enabled = False
        Me.LessonFait.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LessonFait.ForeColor = System.Drawing.Color.Fuchsia
        Me.LessonFait.FormattingEnabled = True
        Me.LessonFait.Location = New System.Drawing.Point(221, 241)
        Me.LessonFait.Name = "LessonFait"
        Me.LessonFait.Size = New System.Drawing.Size(209, 28)
        Me.LessonFait.TabIndex = 9
        Me.LessonFait.Text = "Leçon"
        '
        'DateDuJour
        '
        Me.DateDuJour.AutoSize = True
        Me.DateDuJour.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateDuJour.ForeColor = System.Drawing.Color.Blue
        Me.DateDuJour.Location = New System.Drawing.Point(49, 265)
        Me.DateDuJour.Name = "DateDuJour"
        Me.DateDuJour.Size = New System.Drawing.Size(41, 16)
        Me.DateDuJour.TabIndex = 8
        Me.DateDuJour.Text = "Date"
        Me.DateDuJour.Visible = False
        '
        'EnonceFait
        '
        Me.EnonceFait.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnonceFait.Location = New System.Drawing.Point(26, 377)
        Me.EnonceFait.Name = "EnonceFait"
        Me.EnonceFait.Size = New System.Drawing.Size(858, 68)
        Me.EnonceFait.TabIndex = 12
        Me.EnonceFait.Text = "Enoncé"
        '
        'ReponseEnonce
        '
        Me.ReponseEnonce.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseEnonce.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseEnonce.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ReponseEnonce.Location = New System.Drawing.Point(16, 400)
        Me.ReponseEnonce.Name = "ReponseEnonce"
        Me.ReponseEnonce.Size = New System.Drawing.Size(854, 24)
        Me.ReponseEnonce.TabIndex = 7
        Me.ReponseEnonce.Text = "Réponse énoncé"
        Me.ReponseEnonce.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader14, Me.ColumnHeader53, Me.ColumnHeader54})
        Me.ListView1.Location = New System.Drawing.Point(26, 294)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(560, 60)
        Me.ListView1.TabIndex = 13
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Date"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Nom"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Matière"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Leçon"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Niveau"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Opération"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Réponse"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Bonne réponse"
        Me.ColumnHeader8.Width = 85
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Enoncé"
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Reponse Enonce"
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Observation"
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Temps Exercice"
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Points"
        '
        'ColumnHeader53
        '
        Me.ColumnHeader53.Text = "Reste"
        '
        'ColumnHeader54
        '
        Me.ColumnHeader54.Text = "ResteOk"
        '
        'Observation
        '
        Me.Observation.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Observation.Enabled = False
        Me.Observation.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Observation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Observation.Location = New System.Drawing.Point(208, 261)
        Me.Observation.Name = "Observation"
        Me.Observation.ReadOnly = True
        Me.Observation.Size = New System.Drawing.Size(122, 22)
        Me.Observation.TabIndex = 4
        Me.Observation.Text = "Observation"
        Me.Observation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Observation.Visible = False
        '
        'Point
        '
        Me.Point.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Point.Enabled = False
        Me.Point.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Point.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Point.Location = New System.Drawing.Point(178, 284)
        Me.Point.Name = "Point"
        Me.Point.ReadOnly = True
        Me.Point.Size = New System.Drawing.Size(122, 22)
        Me.Point.TabIndex = 4
        Me.Point.Text = "Point"
        Me.Point.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Point.Visible = False
        '
        'OperationFait
        '
        Me.OperationFait.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.OperationFait.Enabled = False
        Me.OperationFait.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OperationFait.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OperationFait.Location = New System.Drawing.Point(10, 57)
        Me.OperationFait.Multiline = True
        Me.OperationFait.Name = "OperationFait"
        Me.OperationFait.Size = New System.Drawing.Size(662, 53)
        Me.OperationFait.TabIndex = 7
        Me.OperationFait.Text = "Opération"
        Me.OperationFait.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ListView2
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26})
        Me.ListView2.Location = New System.Drawing.Point(238, 245)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(54, 24)
        Me.ListView2.TabIndex = 13
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Date"
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Nom"
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Matière"
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Leçon"
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Niveau"
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Opération"
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Réponse"
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Bonne réponse"
        Me.ColumnHeader21.Width = 85
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Enoncé"
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Reponse Enonce"
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Observation"
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "Temps Exercice"
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Points"
        '
        'ListView3
        '
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader35, Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader38, Me.ColumnHeader39})
        Me.ListView3.Location = New System.Drawing.Point(298, 245)
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(54, 24)
        Me.ListView3.TabIndex = 13
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "Date"
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Nom"
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Matière"
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Leçon"
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "Niveau"
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "Opération"
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "Réponse"
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "Bonne réponse"
        Me.ColumnHeader34.Width = 85
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "Enoncé"
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "Reponse Enonce"
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "Observation"
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "Temps Exercice"
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "Points"
        '
        'ListView4
        '
        Me.ListView4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader40, Me.ColumnHeader41, Me.ColumnHeader42, Me.ColumnHeader43, Me.ColumnHeader44, Me.ColumnHeader45, Me.ColumnHeader46, Me.ColumnHeader47, Me.ColumnHeader48, Me.ColumnHeader49, Me.ColumnHeader50, Me.ColumnHeader51, Me.ColumnHeader52})
        Me.ListView4.Location = New System.Drawing.Point(358, 245)
        Me.ListView4.Name = "ListView4"
        Me.ListView4.Size = New System.Drawing.Size(54, 24)
        Me.ListView4.TabIndex = 13
        Me.ListView4.UseCompatibleStateImageBehavior = False
        Me.ListView4.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "Date"
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "Nom"
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = "Matière"
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "Leçon"
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "Niveau"
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "Opération"
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = "Réponse"
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = "Bonne réponse"
        Me.ColumnHeader47.Width = 85
        '
        'ColumnHeader48
        '
        Me.ColumnHeader48.Text = "Enoncé"
        '
        'ColumnHeader49
        '
        Me.ColumnHeader49.Text = "Reponse Enonce"
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Text = "Observation"
        '
        'ColumnHeader51
        '
        Me.ColumnHeader51.Text = "Temps Exercice"
        '
        'ColumnHeader52
        '
        Me.ColumnHeader52.Text = "Points"
        '
        'Temps
        '
        Me.Temps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Temps.Enabled = False
        Me.Temps.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Temps.ForeColor = System.Drawing.Color.Teal
        Me.Temps.Location = New System.Drawing.Point(308, 284)
        Me.Temps.Name = "Temps"
        Me.Temps.ReadOnly = True
        Me.Temps.Size = New System.Drawing.Size(56, 22)
        Me.Temps.TabIndex = 1
        Me.Temps.Text = "Temps"
        Me.Temps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Temps.Visible = False
        '
        'ImageRater
        '
        Me.ImageRater.Image = CType(resources.GetObject("ImageRater.Image"), System.Drawing.Image)
        Me.ImageRater.Location = New System.Drawing.Point(528, 420)
        Me.ImageRater.Name = "ImageRater"
        Me.ImageRater.Size = New System.Drawing.Size(135, 116)
        Me.ImageRater.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRater.TabIndex = 10
        Me.ImageRater.TabStop = False
        '
        'ImageTrouver
        '
        Me.ImageTrouver.Image = CType(resources.GetObject("ImageTrouver.Image"), System.Drawing.Image)
        Me.ImageTrouver.Location = New System.Drawing.Point(528, 420)
        Me.ImageTrouver.Name = "ImageTrouver"
        Me.ImageTrouver.Size = New System.Drawing.Size(135, 116)
        Me.ImageTrouver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageTrouver.TabIndex = 10
        Me.ImageTrouver.TabStop = False
        '
        'ResteOk
        '
        Me.ResteOk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ResteOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResteOk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ResteOk.Location = New System.Drawing.Point(468, 241)
        Me.ResteOk.Name = "ResteOk"
        Me.ResteOk.Size = New System.Drawing.Size(99, 22)
        Me.ResteOk.TabIndex = 7
        Me.ResteOk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Reste
        '
        Me.Reste.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reste.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reste.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reste.Location = New System.Drawing.Point(512, 239)
        Me.Reste.Multiline = True
        Me.Reste.Name = "Reste"
        Me.Reste.Size = New System.Drawing.Size(99, 24)
        Me.Reste.TabIndex = 7
        Me.Reste.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ListView19
        '
        Me.ListView19.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader235, Me.ColumnHeader236, Me.ColumnHeader237, Me.ColumnHeader238, Me.ColumnHeader239, Me.ColumnHeader240, Me.ColumnHeader241, Me.ColumnHeader242, Me.ColumnHeader243, Me.ColumnHeader244, Me.ColumnHeader245, Me.ColumnHeader246, Me.ColumnHeader247})
        Me.ListView19.Location = New System.Drawing.Point(459, 210)
        Me.ListView19.Name = "ListView19"
        Me.ListView19.Size = New System.Drawing.Size(54, 24)
        Me.ListView19.TabIndex = 79
        Me.ListView19.UseCompatibleStateImageBehavior = False
        Me.ListView19.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader235
        '
        Me.ColumnHeader235.Text = "Date"
        '
        'ColumnHeader236
        '
        Me.ColumnHeader236.Text = "Nom"
        '
        'ColumnHeader237
        '
        Me.ColumnHeader237.Text = "Matière"
        '
        'ColumnHeader238
        '
        Me.ColumnHeader238.Text = "Leçon"
        '
        'ColumnHeader239
        '
        Me.ColumnHeader239.Text = "Niveau"
        '
        'ColumnHeader240
        '
        Me.ColumnHeader240.Text = "Opération"
        '
        'ColumnHeader241
        '
        Me.ColumnHeader241.Text = "Réponse"
        '
        'ColumnHeader242
        '
        Me.ColumnHeader242.Text = "Bonne réponse"
        Me.ColumnHeader242.Width = 85
        '
        'ColumnHeader243
        '
        Me.ColumnHeader243.Text = "Enoncé"
        '
        'ColumnHeader244
        '
        Me.ColumnHeader244.Text = "Reponse Enonce"
        '
        'ColumnHeader245
        '
        Me.ColumnHeader245.Text = "Observation"
        '
        'ColumnHeader246
        '
        Me.ColumnHeader246.Text = "Temps Exercice"
        '
        'ColumnHeader247
        '
        Me.ColumnHeader247.Text = "Points"
        '
        'ListView18
        '
        Me.ListView18.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader222, Me.ColumnHeader223, Me.ColumnHeader224, Me.ColumnHeader225, Me.ColumnHeader226, Me.ColumnHeader227, Me.ColumnHeader228, Me.ColumnHeader229, Me.ColumnHeader230, Me.ColumnHeader231, Me.ColumnHeader232, Me.ColumnHeader233, Me.ColumnHeader234})
        Me.ListView18.Location = New System.Drawing.Point(324, 216)
        Me.ListView18.Name = "ListView18"
        Me.ListView18.Size = New System.Drawing.Size(54, 24)
        Me.ListView18.TabIndex = 83
        Me.ListView18.UseCompatibleStateImageBehavior = False
        Me.ListView18.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader222
        '
        Me.ColumnHeader222.Text = "Date"
        '
        'ColumnHeader223
        '
        Me.ColumnHeader223.Text = "Nom"
        '
        'ColumnHeader224
        '
        Me.ColumnHeader224.Text = "Matière"
        '
        'ColumnHeader225
        '
        Me.ColumnHeader225.Text = "Leçon"
        '
        'ColumnHeader226
        '
        Me.ColumnHeader226.Text = "Niveau"
        '
        'ColumnHeader227
        '
        Me.ColumnHeader227.Text = "Opération"
        '
        'ColumnHeader228
        '
        Me.ColumnHeader228.Text = "Réponse"
        '
        'ColumnHeader229
        '
        Me.ColumnHeader229.Text = "Bonne réponse"
        Me.ColumnHeader229.Width = 85
        '
        'ColumnHeader230
        '
        Me.ColumnHeader230.Text = "Enoncé"
        '
        'ColumnHeader231
        '
        Me.ColumnHeader231.Text = "Reponse Enonce"
        '
        'ColumnHeader232
        '
        Me.ColumnHeader232.Text = "Observation"
        '
        'ColumnHeader233
        '
        Me.ColumnHeader233.Text = "Temps Exercice"
        '
        'ColumnHeader234
        '
        Me.ColumnHeader234.Text = "Points"
        '
        'ListView17
        '
        Me.ListView17.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader209, Me.ColumnHeader210, Me.ColumnHeader211, Me.ColumnHeader212, Me.ColumnHeader213, Me.ColumnHeader214, Me.ColumnHeader215, Me.ColumnHeader216, Me.ColumnHeader217, Me.ColumnHeader218, Me.ColumnHeader219, Me.ColumnHeader220, Me.ColumnHeader221})
        Me.ListView17.Location = New System.Drawing.Point(262, 215)
        Me.ListView17.Name = "ListView17"
        Me.ListView17.Size = New System.Drawing.Size(54, 24)
        Me.ListView17.TabIndex = 87
        Me.ListView17.UseCompatibleStateImageBehavior = False
        Me.ListView17.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader209
        '
        Me.ColumnHeader209.Text = "Date"
        '
        'ColumnHeader210
        '
        Me.ColumnHeader210.Text = "Nom"
        '
        'ColumnHeader211
        '
        Me.ColumnHeader211.Text = "Matière"
        '
        'ColumnHeader212
        '
        Me.ColumnHeader212.Text = "Leçon"
        '
        'ColumnHeader213
        '
        Me.ColumnHeader213.Text = "Niveau"
        '
        'ColumnHeader214
        '
        Me.ColumnHeader214.Text = "Opération"
        '
        'ColumnHeader215
        '
        Me.ColumnHeader215.Text = "Réponse"
        '
        'ColumnHeader216
        '
        Me.ColumnHeader216.Text = "Bonne réponse"
        Me.ColumnHeader216.Width = 85
        '
        'ColumnHeader217
        '
        Me.ColumnHeader217.Text = "Enoncé"
        '
        'ColumnHeader218
        '
        Me.ColumnHeader218.Text = "Reponse Enonce"
        '
        'ColumnHeader219
        '
        Me.ColumnHeader219.Text = "Observation"
        '
        'ColumnHeader220
        '
        Me.ColumnHeader220.Text = "Temps Exercice"
        '
        'ColumnHeader221
        '
        Me.ColumnHeader221.Text = "Points"
        '
        'ListView16
        '
        Me.ListView16.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader196, Me.ColumnHeader197, Me.ColumnHeader198, Me.ColumnHeader199, Me.ColumnHeader200, Me.ColumnHeader201, Me.ColumnHeader202, Me.ColumnHeader203, Me.ColumnHeader204, Me.ColumnHeader205, Me.ColumnHeader206, Me.ColumnHeader207, Me.ColumnHeader208})
        Me.ListView16.Location = New System.Drawing.Point(143, 218)
        Me.ListView16.Name = "ListView16"
        Me.ListView16.Size = New System.Drawing.Size(54, 24)
        Me.ListView16.TabIndex = 88
        Me.ListView16.UseCompatibleStateImageBehavior = False
        Me.ListView16.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader196
        '
        Me.ColumnHeader196.Text = "Date"
        '
        'ColumnHeader197
        '
        Me.ColumnHeader197.Text = "Nom"
        '
        'ColumnHeader198
        '
        Me.ColumnHeader198.Text = "Matière"
        '
        'ColumnHeader199
        '
        Me.ColumnHeader199.Text = "Leçon"
        '
        'ColumnHeader200
        '
        Me.ColumnHeader200.Text = "Niveau"
        '
        'ColumnHeader201
        '
        Me.ColumnHeader201.Text = "Opération"
        '
        'ColumnHeader202
        '
        Me.ColumnHeader202.Text = "Réponse"
        '
        'ColumnHeader203
        '
        Me.ColumnHeader203.Text = "Bonne réponse"
        Me.ColumnHeader203.Width = 85
        '
        'ColumnHeader204
        '
        Me.ColumnHeader204.Text = "Enoncé"
        '
        'ColumnHeader205
        '
        Me.ColumnHeader205.Text = "Reponse Enonce"
        '
        'ColumnHeader206
        '
        Me.ColumnHeader206.Text = "Observation"
        '
        'ColumnHeader207
        '
        Me.ColumnHeader207.Text = "Temps Exercice"
        '
        'ColumnHeader208
        '
        Me.ColumnHeader208.Text = "Points"
        '
        'ListView15
        '
        Me.ListView15.Columns.AddRange(New System.Windows.Forms.COLUMnHeader() {Me.ColumnHeader183, Me.ColumnHeader184, Me.ColumnHeader185, Me.ColumnHeader186, Me.ColumnHeader187, Me.ColumnHeader188, Me.ColumnHeader189, Me.ColumnHeader190, Me.ColumnHeader191, Me.ColumnHeader192, Me.ColumnHeader193, Me.ColumnHeader194, Me.ColumnHeader195})
        Me.ListView15.Location = New System.Drawing.Point(200, 218)
        Me.ListView15.Name = "ListView15"
        Me.ListView15.Size = New System.Drawing.Size(54, 24)
        Me.ListView15.TabIndex = 86
        Me.ListView15.UseCompatibleStateImageBehavior = False
        Me.ListView15.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader183
        '
        Me.ColumnHeader183.Text = "Date"
        '
        'ColumnHeader184
        '
        Me.ColumnHeader184.Text = "Nom"
        '
        'ColumnHeader185
        '
        Me.ColumnHeader185.Text = "Matière"
        '
        'ColumnHeader186
        '
        Me.ColumnHeader186.Text = "Leçon"
        '
        'ColumnHeader187
        '
        Me.ColumnHeader187.Text = "Niveau"
        '
        'ColumnHeader188
        '
        Me.ColumnHeader188.Text = "Opération"
        '
        'ColumnHeader189
        '
        Me.ColumnHeader189.Text = "Réponse"
        '
        'ColumnHeader190
        '
        Me.ColumnHeader190.Text = "Bonne réponse"
        Me.ColumnHeader190.Width = 85
        '
        'ColumnHeader191
        '
        Me.ColumnHeader191.Text = "Enoncé"
        '
        'ColumnHeader192
        '
        Me.ColumnHeader192.Text = "Reponse Enonce"
        '
        'ColumnHeader193
        '
        Me.ColumnHeader193.Text = "Observation"
        '
        'ColumnHeader194
        '
        Me.ColumnHeader194.Text = "Temps Exercice"
        '
        'ColumnHeader195
        '
        Me.ColumnHeader195.Text = "Points"
        '
        'ListView14
        '
        Me.ListView14.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader170, Me.ColumnHeader171, Me.ColumnHeader172, Me.ColumnHeader173, Me.ColumnHeader174, Me.ColumnHeader175, Me.ColumnHeader176, Me.ColumnHeader177, Me.ColumnHeader178, Me.ColumnHeader179, Me.ColumnHeader180, Me.ColumnHeader181, Me.ColumnHeader182})
        Me.ListView14.Location = New System.Drawing.Point(75, 218)
        Me.ListView14.Name = "ListView14"
        Me.ListView14.Size = New System.Drawing.Size(54, 24)
        Me.ListView14.TabIndex = 84
        Me.ListView14.UseCompatibleStateImageBehavior = False
        Me.ListView14.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader170
        '
        Me.ColumnHeader170.Text = "Date"
        '
        'ColumnHeader171
        '
        Me.ColumnHeader171.Text = "Nom"
        '
        'ColumnHeader172
        '
        Me.ColumnHeader172.Text = "Matière"
        '
        'ColumnHeader173
        '
        Me.ColumnHeader173.Text = "Leçon"
        '
        'ColumnHeader174
        '
        Me.ColumnHeader174.Text = "Niveau"
        '
        'ColumnHeader175
        '
        Me.ColumnHeader175.Text = "Opération"
        '
        'ColumnHeader176
        '
        Me.ColumnHeader176.Text = "Réponse"
        '
        'ColumnHeader177
        '
        Me.ColumnHeader177.Text = "Bonne réponse"
        Me.ColumnHeader177.Width = 85
        '
        'ColumnHeader178
        '
        Me.ColumnHeader178.Text = "Enoncé"
        '
        'ColumnHeader179
        '
        Me.ColumnHeader179.Text = "Reponse Enonce"
        '
        'ColumnHeader180
        '
        Me.ColumnHeader180.Text = "Observation"
        '
        'ColumnHeader181
        '
        Me.ColumnHeader181.Text = "Temps Exercice"
        '
        'ColumnHeader182
        '
        Me.ColumnHeader182.Text = "Points"
        '
        'ListView13
        '
        Me.ListView13.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader157, Me.ColumnHeader158, Me.ColumnHeader159, Me.ColumnHeader160, Me.ColumnHeader161, Me.ColumnHeader162, Me.ColumnHeader163, Me.ColumnHeader164, Me.ColumnHeader165, Me.ColumnHeader166, Me.ColumnHeader167, Me.ColumnHeader168, Me.ColumnHeader169})
        Me.ListView13.Location = New System.Drawing.Point(10, 218)
        Me.ListView13.Name = "ListView13"
        Me.ListView13.Size = New System.Drawing.Size(54, 24)
        Me.ListView13.TabIndex = 85
        Me.ListView13.UseCompatibleStateImageBehavior = False
        Me.ListView13.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader157
        '
        Me.ColumnHeader157.Text = "Date"
        '
        'ColumnHeader158
        '
        Me.ColumnHeader158.Text = "Nom"
        '
        'ColumnHeader159
        '
        Me.ColumnHeader159.Text = "Matière"
        '
        'ColumnHeader160
        '
        Me.ColumnHeader160.Text = "Leçon"
        '
        'ColumnHeader161
        '
        Me.ColumnHeader161.Text = "Niveau"
        '
        'ColumnHeader162
        '
        Me.ColumnHeader162.Text = "Opération"
        '
        'ColumnHeader163
        '
        Me.ColumnHeader163.Text = "Réponse"
        '
        'ColumnHeader164
        '
        Me.ColumnHeader164.Text = "Bonne réponse"
        Me.ColumnHeader164.Width = 85
        '
        'ColumnHeader165
        '
        Me.ColumnHeader165.Text = "Enoncé"
        '
        'ColumnHeader166
        '
        Me.ColumnHeader166.Text = "Reponse Enonce"
        '
        'ColumnHeader167
        '
        Me.ColumnHeader167.Text = "Observation"
        '
        'ColumnHeader168
        '
        Me.ColumnHeader168.Text = "Temps Exercice"
        '
        'ColumnHeader169
        '
        Me.ColumnHeader169.Text = "Points"
        '
        'ListView12
        '
        Me.ListView12.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader144, Me.ColumnHeader145, Me.ColumnHeader146, Me.ColumnHeader147, Me.ColumnHeader148, Me.ColumnHeader149, Me.ColumnHeader150, Me.ColumnHeader151, Me.ColumnHeader152, Me.ColumnHeader153, Me.ColumnHeader154, Me.ColumnHeader155, Me.ColumnHeader156})
        Me.ListView12.Location = New System.Drawing.Point(623, 186)
        Me.ListView12.Name = "ListView12"
        Me.ListView12.Size = New System.Drawing.Size(54, 24)
        Me.ListView12.TabIndex = 70
        Me.ListView12.UseCompatibleStateImageBehavior = False
        Me.ListView12.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader144
        '
        Me.ColumnHeader144.Text = "Date"
        '
        'ColumnHeader145
        '
        Me.ColumnHeader145.Text = "Nom"
        '
        'ColumnHeader146
        '
        Me.ColumnHeader146.Text = "Matière"
        '
        'ColumnHeader147
        '
        Me.ColumnHeader147.Text = "Leçon"
        '
        'ColumnHeader148
        '
        Me.ColumnHeader148.Text = "Niveau"
        '
        'ColumnHeader149
        '
        Me.ColumnHeader149.Text = "Opération"
        '
        'ColumnHeader150
        '
        Me.ColumnHeader150.Text = "Réponse"
        '
        'ColumnHeader151
        '
        Me.ColumnHeader151.Text = "Bonne réponse"
        Me.ColumnHeader151.Width = 85
        '
        'ColumnHeader152
        '
        Me.ColumnHeader152.Text = "Enoncé"
        '
        'ColumnHeader153
        '
        Me.ColumnHeader153.Text = "Reponse Enonce"
        '
        'ColumnHeader154
        '
        Me.ColumnHeader154.Text = "Observation"
        '
        'ColumnHeader155
        '
        Me.ColumnHeader155.Text = "Temps Exercice"
        '
        'ColumnHeader156
        '
        Me.ColumnHeader156.Text = "Points"
        '
        'ListView11
        '
        Me.ListView11.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader131, Me.ColumnHeader132, Me.ColumnHeader133, Me.ColumnHeader134, Me.ColumnHeader135, Me.ColumnHeader136, Me.ColumnHeader137, Me.ColumnHeader138, Me.ColumnHeader139, Me.ColumnHeader140, Me.ColumnHeader141, Me.ColumnHeader142, Me.ColumnHeader143})
        Me.ListView11.Location = New System.Drawing.Point(562, 186)
        Me.ListView11.Name = "ListView11"
        Me.ListView11.Size = New System.Drawing.Size(54, 24)
        Me.ListView11.TabIndex = 71
        Me.ListView11.UseCompatibleStateImageBehavior = False
        Me.ListView11.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader131
        '
        Me.ColumnHeader131.Text = "Date"
        '
        'ColumnHeader132
        '
        Me.ColumnHeader132.Text = "Nom"
        '
        'ColumnHeader133
        '
        Me.ColumnHeader133.Text = "Matière"
        '
        'ColumnHeader134
        '
        Me.ColumnHeader134.Text = "Leçon"
        '
        'ColumnHeader135
        '
        Me.ColumnHeader135.Text = "Niveau"
        '
        'ColumnHeader136
        '
        Me.ColumnHeader136.Text = "Opération"
        '
        'ColumnHeader137
        '
        Me.ColumnHeader137.Text = "Réponse"
        '
        'ColumnHeader138
        '
        Me.ColumnHeader138.Text = "Bonne réponse"
        Me.ColumnHeader138.Width = 85
        '
        'ColumnHeader139
        '
        Me.ColumnHeader139.Text = "Enoncé"
        '
        'ColumnHeader140
        '
        Me.ColumnHeader140.Text = "Reponse Enonce"
        '
        'ColumnHeader141
        '
        Me.ColumnHeader141.Text = "Observation"
        '
        'ColumnHeader142
        '
        Me.ColumnHeader142.Text = "Temps Exercice"
        '
        'ColumnHeader143
        '
        Me.ColumnHeader143.Text = "Points"
        '
        'ListView10
        '
        Me.ListView10.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader118, Me.ColumnHeader119, Me.ColumnHeader120, Me.ColumnHeader121, Me.ColumnHeader122, Me.ColumnHeader123, Me.ColumnHeader124, Me.ColumnHeader125, Me.ColumnHeader126, Me.ColumnHeader127, Me.ColumnHeader128, Me.ColumnHeader129, Me.ColumnHeader130})
        Me.ListView10.Location = New System.Drawing.Point(502, 186)
        Me.ListView10.Name = "ListView10"
        Me.ListView10.Size = New System.Drawing.Size(54, 24)
        Me.ListView10.TabIndex = 69
        Me.ListView10.UseCompatibleStateImageBehavior = False
        Me.ListView10.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader118
        '
        Me.ColumnHeader118.Text = "Date"
        '
        'ColumnHeader119
        '
        Me.ColumnHeader119.Text = "Nom"
        '
        'ColumnHeader120
        '
        Me.ColumnHeader120.Text = "Matière"
        '
        'ColumnHeader121
        '
        Me.ColumnHeader121.Text = "Leçon"
        '
        'ColumnHeader122
        '
        Me.ColumnHeader122.Text = "Niveau"
        '
        'ColumnHeader123
        '
        Me.ColumnHeader123.Text = "Opération"
        '
        'ColumnHeader124
        '
        Me.ColumnHeader124.Text = "Réponse"
        '
        'ColumnHeader125
        '
        Me.ColumnHeader125.Text = "Bonne réponse"
        Me.ColumnHeader125.Width = 85
        '
        'ColumnHeader126
        '
        Me.ColumnHeader126.Text = "Enoncé"
        '
        'ColumnHeader127
        '
        Me.ColumnHeader127.Text = "Reponse Enonce"
        '
        'ColumnHeader128
        '
        Me.ColumnHeader128.Text = "Observation"
        '
        'ColumnHeader129
        '
        Me.ColumnHeader129.Text = "Temps Exercice"
        '
        'ColumnHeader130
        '
        Me.ColumnHeader130.Text = "Points"
        '
        'ListView9
        '
        Me.ListView9.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader105, Me.ColumnHeader106, Me.ColumnHeader107, Me.ColumnHeader108, Me.ColumnHeader109, Me.ColumnHeader110, Me.ColumnHeader111, Me.ColumnHeader112, Me.ColumnHeader113, Me.ColumnHeader114, Me.ColumnHeader115, Me.ColumnHeader116, Me.ColumnHeader117})
        Me.ListView9.Location = New System.Drawing.Point(442, 186)
        Me.ListView9.Name = "ListView9"
        Me.ListView9.Size = New System.Drawing.Size(54, 24)
        Me.ListView9.TabIndex = 67
        Me.ListView9.UseCompatibleStateImageBehavior = False
        Me.ListView9.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader105
        '
        Me.ColumnHeader105.Text = "Date"
        '
        'ColumnHeader106
        '
        Me.ColumnHeader106.Text = "Nom"
        '
        'ColumnHeader107
        '
        Me.ColumnHeader107.Text = "Matière"
        '
        'ColumnHeader108
        '
        Me.ColumnHeader108.Text = "Leçon"
        '
        'ColumnHeader109
        '
        Me.ColumnHeader109.Text = "Niveau"
        '
        'ColumnHeader110
        '
        Me.ColumnHeader110.Text = "Opération"
        '
        'ColumnHeader111
        '
        Me.ColumnHeader111.Text = "Réponse"
        '
        'ColumnHeader112
        '
        Me.ColumnHeader112.Text = "Bonne réponse"
        Me.ColumnHeader112.Width = 85
        '
        'ColumnHeader113
        '
        Me.ColumnHeader113.Text = "Enoncé"
        '
        'ColumnHeader114
        '
        Me.ColumnHeader114.Text = "Reponse Enonce"
        '
        'ColumnHeader115
        '
        Me.ColumnHeader115.Text = "Observation"
        '
        'ColumnHeader116
        '
        Me.ColumnHeader116.Text = "Temps Exercice"
        '
        'ColumnHeader117
        '
        Me.ColumnHeader117.Text = "Points"
        '
        'ListView8
        '
        Me.ListView8.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader92, Me.ColumnHeader93, Me.ColumnHeader94, Me.ColumnHeader95, Me.ColumnHeader96, Me.ColumnHeader97, Me.ColumnHeader98, Me.ColumnHeader99, Me.ColumnHeader100, Me.ColumnHeader101, Me.ColumnHeader102, Me.ColumnHeader103, Me.ColumnHeader104})
        Me.ListView8.Location = New System.Drawing.Point(382, 186)
        Me.ListView8.Name = "ListView8"
        Me.ListView8.Size = New System.Drawing.Size(54, 24)
        Me.ListView8.TabIndex = 68
        Me.ListView8.UseCompatibleStateImageBehavior = False
        Me.ListView8.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader92
        '
        Me.ColumnHeader92.Text = "Date"
        '
        'ColumnHeader93
        '
        Me.ColumnHeader93.Text = "Nom"
        '
        'ColumnHeader94
        '
        Me.ColumnHeader94.Text = "Matière"
        '
        'ColumnHeader95
        '
        Me.ColumnHeader95.Text = "Leçon"
        '
        'ColumnHeader96
        '
        Me.ColumnHeader96.Text = "Niveau"
        '
        'ColumnHeader97
        '
        Me.ColumnHeader97.Text = "Opération"
        '
        'ColumnHeader98
        '
        Me.ColumnHeader98.Text = "Réponse"
        '
        'ColumnHeader99
        '
        Me.ColumnHeader99.Text = "Bonne réponse"
        Me.ColumnHeader99.Width = 85
        '
        'ColumnHeader100
        '
        Me.ColumnHeader100.Text = "Enoncé"
        '
        'ColumnHeader101
        '
        Me.ColumnHeader101.Text = "Reponse Enonce"
        '
        'ColumnHeader102
        '
        Me.ColumnHeader102.Text = "Observation"
        '
        'ColumnHeader103
        '
        Me.ColumnHeader103.Text = "Temps Exercice"
        '
        'ColumnHeader104
        '
        Me.ColumnHeader104.Text = "Points"
        '
        'ListView7
        '
        Me.ListView7.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader79, Me.ColumnHeader80, Me.ColumnHeader81, Me.ColumnHeader82, Me.ColumnHeader83, Me.ColumnHeader84, Me.ColumnHeader85, Me.ColumnHeader86, Me.ColumnHeader87, Me.ColumnHeader88, Me.ColumnHeader89, Me.ColumnHeader90, Me.ColumnHeader91})
        Me.ListView7.Location = New System.Drawing.Point(322, 186)
        Me.ListView7.Name = "ListView7"
        Me.ListView7.Size = New System.Drawing.Size(54, 24)
        Me.ListView7.TabIndex = 72
        Me.ListView7.UseCompatibleStateImageBehavior = False
        Me.ListView7.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader79
        '
        Me.ColumnHeader79.Text = "Date"
        '
        'ColumnHeader80
        '
        Me.ColumnHeader80.Text = "Nom"
        '
        'ColumnHeader81
        '
        Me.ColumnHeader81.Text = "Matière"
        '
        'ColumnHeader82
        '
        Me.ColumnHeader82.Text = "Leçon"
        '
        'ColumnHeader83
        '
        Me.ColumnHeader83.Text = "Niveau"
        '
        'ColumnHeader84
        '
        Me.ColumnHeader84.Text = "Opération"
        '
        'ColumnHeader85
        '
        Me.ColumnHeader85.Text = "Réponse"
        '
        'ColumnHeader86
        '
        Me.ColumnHeader86.Text = "Bonne réponse"
        Me.ColumnHeader86.Width = 85
        '
        'ColumnHeader87
        '
        Me.ColumnHeader87.Text = "Enoncé"
        '
        'ColumnHeader88
        '
        Me.ColumnHeader88.Text = "Reponse Enonce"
        '
        'ColumnHeader89
        '
        Me.ColumnHeader89.Text = "Observation"
        '
        'ColumnHeader90
        '
        Me.ColumnHeader90.Text = "Temps Exercice"
        '
        'ColumnHeader91
        '
        Me.ColumnHeader91.Text = "Points"
        '
        'ListView6
        '
        Me.ListView6.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader66, Me.ColumnHeader67, Me.ColumnHeader68, Me.ColumnHeader69, Me.ColumnHeader70, Me.ColumnHeader71, Me.ColumnHeader72, Me.ColumnHeader73, Me.ColumnHeader74, Me.ColumnHeader75, Me.ColumnHeader76, Me.ColumnHeader77, Me.ColumnHeader78})
        Me.ListView6.Location = New System.Drawing.Point(262, 186)
        Me.ListView6.Name = "ListView6"
        Me.ListView6.Size = New System.Drawing.Size(54, 24)
        Me.ListView6.TabIndex = 76
        Me.ListView6.UseCompatibleStateImageBehavior = False
        Me.ListView6.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader66
        '
        Me.ColumnHeader66.Text = "Date"
        '
        'ColumnHeader67
        '
        Me.ColumnHeader67.Text = "Nom"
        '
        'ColumnHeader68
        '
        Me.ColumnHeader68.Text = "Matière"
        '
        'ColumnHeader69
        '
        Me.ColumnHeader69.Text = "Leçon"
        '
        'ColumnHeader70
        '
        Me.ColumnHeader70.Text = "Niveau"
        '
        'ColumnHeader71
        '
        Me.ColumnHeader71.Text = "Opération"
        '
        'ColumnHeader72
        '
        Me.ColumnHeader72.Text = "Réponse"
        '
        'ColumnHeader73
        '
        Me.ColumnHeader73.Text = "Bonne réponse"
        Me.ColumnHeader73.Width = 85
        '
        'ColumnHeader74
        '
        Me.ColumnHeader74.Text = "Enoncé"
        '
        'ColumnHeader75
        '
        Me.ColumnHeader75.Text = "Reponse Enonce"
        '
        'ColumnHeader76
        '
        Me.ColumnHeader76.Text = "Observation"
        '
        'ColumnHeader77
        '
        Me.ColumnHeader77.Text = "Temps Exercice"
        '
        'ColumnHeader78
        '
        Me.ColumnHeader78.Text = "Points"
        '
        'ListView5
        '
        Me.ListView5.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader55, Me.ColumnHeader56, Me.ColumnHeader57, Me.ColumnHeader58, Me.ColumnHeader59, Me.ColumnHeader60, Me.ColumnHeader61, Me.ColumnHeader62, Me.ColumnHeader63, Me.ColumnHeader64, Me.ColumnHeader65, Me.ColumnHeader300, Me.ColumnHeader301})
        Me.ListView5.Location = New System.Drawing.Point(202, 186)
        Me.ListView5.Name = "ListView5"
        Me.ListView5.Size = New System.Drawing.Size(54, 24)
        Me.ListView5.TabIndex = 77
        Me.ListView5.UseCompatibleStateImageBehavior = False
        Me.ListView5.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader55
        '
        Me.ColumnHeader55.Text = "Date"
        '
        'ColumnHeader56
        '
        Me.ColumnHeader56.Text = "Nom"
        '
        'ColumnHeader57
        '
        Me.ColumnHeader57.Text = "Matière"
        '
        'ColumnHeader58
        '
        Me.ColumnHeader58.Text = "Leçon"
        '
        'ColumnHeader59
        '
        Me.ColumnHeader59.Text = "Niveau"
        '
        'ColumnHeader60
        '
        Me.ColumnHeader60.Text = "Opération"
        '
        'ColumnHeader61
        '
        Me.ColumnHeader61.Text = "Réponse"
        '
        'ColumnHeader62
        '
        Me.ColumnHeader62.Text = "Bonne réponse"
        Me.ColumnHeader62.Width = 85
        '
        'ColumnHeader63
        '
        Me.ColumnHeader63.Text = "Enoncé"
        '
        'ColumnHeader64
        '
        Me.ColumnHeader64.Text = "Reponse Enonce"
        '
        'ColumnHeader65
        '
        Me.ColumnHeader65.Text = "Observation"
        '
        'ColumnHeader300
        '
        Me.ColumnHeader300.Text = "Temps Exercice"
        '
        'ColumnHeader301
        '
        Me.ColumnHeader301.Text = "Points"
        '
        'ListView24
        '
        Me.ListView24.Columns.AddRange(New System.Windows.Forms.COLUMnHeader() {Me.ColumnHeader302, Me.ColumnHeader303, Me.ColumnHeader304, Me.ColumnHeader305, Me.ColumnHeader306, Me.ColumnHeader307, Me.ColumnHeader308, Me.ColumnHeader309, Me.ColumnHeader310, Me.ColumnHeader311, Me.ColumnHeader312, Me.ColumnHeader313, Me.ColumnHeader314})
        Me.ListView24.Location = New System.Drawing.Point(130, 188)
        Me.ListView24.Name = "ListView24"
        Me.ListView24.Size = New System.Drawing.Size(54, 24)
        Me.ListView24.TabIndex = 75
        Me.ListView24.UseCompatibleStateImageBehavior = False
        Me.ListView24.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader302
        '
        Me.ColumnHeader302.Text = "Date"
        '
        'ColumnHeader303
        '
        Me.ColumnHeader303.Text = "Nom"
        '
        'ColumnHeader304
        '
        Me.ColumnHeader304.Text = "Matière"
        '
        'ColumnHeader305
        '
        Me.ColumnHeader305.Text = "Leçon"
        '
        'ColumnHeader306
        '
        Me.ColumnHeader306.Text = "Niveau"
        '
        'ColumnHeader307
        '
        Me.ColumnHeader307.Text = "Opération"
        '
        'ColumnHeader308
        '
        Me.ColumnHeader308.Text = "Réponse"
        '
        'ColumnHeader309
        '
        Me.ColumnHeader309.Text = "Bonne réponse"
        Me.ColumnHeader309.Width = 85
        '
        'ColumnHeader310
        '
        Me.ColumnHeader310.Text = "Enoncé"
        '
        'ColumnHeader311
        '
        Me.ColumnHeader311.Text = "Reponse Enonce"
        '
        'ColumnHeader312
        '
        Me.ColumnHeader312.Text = "Observation"
        '
        'ColumnHeader313
        '
        Me.ColumnHeader313.Text = "Temps Exercice"
        '
        'ColumnHeader314
        '
        Me.ColumnHeader314.Text = "Points"
        '
        'ListView25
        '
        Me.ListView25.Columns.AddRange(New System.Windows.Forms.COLUMnHeader() {Me.ColumnHeader315, Me.ColumnHeader316, Me.ColumnHeader317, Me.ColumnHeader318, Me.ColumnHeader319, Me.ColumnHeader320, Me.ColumnHeader321, Me.ColumnHeader322, Me.ColumnHeader323, Me.ColumnHeader324, Me.ColumnHeader325, Me.ColumnHeader326, Me.ColumnHeader327})
        Me.ListView25.Location = New System.Drawing.Point(70, 188)
        Me.ListView25.Name = "ListView25"
        Me.ListView25.Size = New System.Drawing.Size(54, 24)
        Me.ListView25.TabIndex = 73
        Me.ListView25.UseCompatibleStateImageBehavior = False
        Me.ListView25.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader315
        '
        Me.ColumnHeader315.Text = "Date"
        '
        'ColumnHeader316
        '
        Me.ColumnHeader316.Text = "Nom"
        '
        'ColumnHeader317
        '
        Me.ColumnHeader317.Text = "Matière"
        '
        'ColumnHeader318
        '
        Me.ColumnHeader318.Text = "Leçon"
        '
        'ColumnHeader319
        '
        Me.ColumnHeader319.Text = "Niveau"
        '
        'ColumnHeader320
        '
        Me.ColumnHeader320.Text = "Opération"
        '
        'ColumnHeader321
        '
        Me.ColumnHeader321.Text = "Réponse"
        '
        'ColumnHeader322
        '
        Me.ColumnHeader322.Text = "Bonne réponse"
        Me.ColumnHeader322.Width = 85
        '
        'ColumnHeader323
        '
        Me.ColumnHeader323.Text = "Enoncé"
        '
        'ColumnHeader324
        '
        Me.ColumnHeader324.Text = "Reponse Enonce"
        '
        'ColumnHeader325
        '
        Me.ColumnHeader325.Text = "Observation"
        '
        'ColumnHeader326
        '
        Me.ColumnHeader326.Text = "Temps Exercice"
        '
        'ColumnHeader327
        '
        Me.ColumnHeader327.Text = "Points"
        '
        'ListView26
        '
        Me.ListView26.Columns.AddRange(New System.Windows.Forms.COLUMnHeader() {Me.ColumnHeader328, Me.ColumnHeader329, Me.ColumnHeader330, Me.ColumnHeader331, Me.ColumnHeader332, Me.ColumnHeader333, Me.ColumnHeader334, Me.ColumnHeader335, Me.ColumnHeader336, Me.ColumnHeader337, Me.ColumnHeader338, Me.ColumnHeader339, Me.ColumnHeader340})
        Me.ListView26.Location = New System.Drawing.Point(10, 188)
        Me.ListView26.Name = "ListView26"
        Me.ListView26.Size = New System.Drawing.Size(54, 24)
        Me.ListView26.TabIndex = 74
        Me.ListView26.UseCompatibleStateImageBehavior = False
        Me.ListView26.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader328
        '
        Me.ColumnHeader328.Text = "Date"
        '
        'ColumnHeader329
        '
        Me.ColumnHeader329.Text = "Nom"
        '
        'ColumnHeader330
        '
        Me.ColumnHeader330.Text = "Matière"
        '
        'ColumnHeader331
        '
        Me.ColumnHeader331.Text = "Leçon"
        '
        'ColumnHeader332
        '
        Me.ColumnHeader332.Text = "Niveau"
        '
        'ColumnHeader333
        '
        Me.ColumnHeader333.Text = "Opération"
        '
        'ColumnHeader334
        '
        Me.ColumnHeader334.Text = "Réponse"
        '
        'ColumnHeader335
        '
        Me.ColumnHeader335.Text = "Bonne réponse"
        Me.ColumnHeader335.Width = 85
        '
        'ColumnHeader336
        '
        Me.ColumnHeader336.Text = "Enoncé"
        '
        'ColumnHeader337
        '
        Me.ColumnHeader337.Text = "Reponse Enonce"
        '
        'ColumnHeader338
        '
        Me.ColumnHeader338.Text = "Observation"
        '
        'ColumnHeader339
        '
        Me.ColumnHeader339.Text = "Temps Exercice"
        '
        'ColumnHeader340
        '
        Me.ColumnHeader340.Text = "Points"
        '
        'ListView27
        '
        Me.ListView27.Columns.AddRange(New System.Windows.Forms.COLUMnHeader() {Me.ColumnHeader341, Me.ColumnHeader342, Me.ColumnHeader343, Me.ColumnHeader344, Me.ColumnHeader345, Me.ColumnHeader346, Me.ColumnHeader347, Me.ColumnHeader348, Me.ColumnHeader349, Me.ColumnHeader350, Me.ColumnHeader351, Me.ColumnHeader352, Me.ColumnHeader353})
        Me.ListView27.Location = New System.Drawing.Point(382, 215)
        Me.ListView27.Name = "ListView27"
        Me.ListView27.Size = New System.Drawing.Size(54, 24)
        Me.ListView27.TabIndex = 64
        Me.ListView27.UseCompatibleStateImageBehavior = False
        Me.ListView27.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader341
        '
        Me.ColumnHeader341.Text = "Date"
        '
        'ColumnHeader342
        '
        Me.ColumnHeader342.Text = "Nom"
        '
        'ColumnHeader343
        '
        Me.ColumnHeader343.Text = "Matière"
        '
        'ColumnHeader344
        '
        Me.ColumnHeader344.Text = "Leçon"
        '
        'ColumnHeader345
        '
        Me.ColumnHeader345.Text = "Niveau"
        '
        'ColumnHeader346
        '
        Me.ColumnHeader346.Text = "Opération"
        '
        'ColumnHeader347
        '
        Me.ColumnHeader347.Text = "Réponse"
        '
        'ColumnHeader348
        '
        Me.ColumnHeader348.Text = "Bonne réponse"
        Me.ColumnHeader348.Width = 85
        '
        'ColumnHeader349
        '
        Me.ColumnHeader349.Text = "Enoncé"
        '
        'ColumnHeader350
        '
        Me.ColumnHeader350.Text = "Reponse Enonce"
        '
        'ColumnHeader351
        '
        Me.ColumnHeader351.Text = "Observation"
        '
        'ColumnHeader352
        '
        Me.ColumnHeader352.Text = "Temps Exercice"
        '
        'ColumnHeader353
        '
        Me.ColumnHeader353.Text = "Points"
        '
        'ListView28
        '
        Me.ListView28.Columns.AddRange(New System.Windows.Forms.COLUMnHeader() {Me.ColumnHeader354, Me.ColumnHeader355, Me.ColumnHeader356, Me.ColumnHeader357, Me.ColumnHeader358, Me.ColumnHeader359, Me.ColumnHeader360, Me.ColumnHeader361, Me.ColumnHeader362, Me.ColumnHeader363, Me.ColumnHeader364, Me.ColumnHeader365, Me.ColumnHeader366})
        Me.ListView28.Location = New System.Drawing.Point(203, 202)
        Me.ListView28.Name = "ListView28"
        Me.ListView28.Size = New System.Drawing.Size(54, 24)
        Me.ListView28.TabIndex = 65
        Me.ListView28.UseCompatibleStateImageBehavior = False
        Me.ListView28.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader354
        '
        Me.ColumnHeader354.Text = "Date"
        '
        'ColumnHeader355
        '
        Me.ColumnHeader355.Text = "Nom"
        '
        'ColumnHeader356
        '
        Me.ColumnHeader356.Text = "Matière"
        '
        'ColumnHeader357
        '
        Me.ColumnHeader357.Text = "Leçon"
        '
        'ColumnHeader358
        '
        Me.ColumnHeader358.Text = "Niveau"
        '
        'ColumnHeader359
        '
        Me.ColumnHeader359.Text = "Opération"
        '
        'ColumnHeader360
        '
        Me.ColumnHeader360.Text = "Réponse"
        '
        'ColumnHeader361
        '
        Me.ColumnHeader361.Text = "Bonne réponse"
        Me.ColumnHeader361.Width = 85
        '
        'ColumnHeader362
        '
        Me.ColumnHeader362.Text = "Enoncé"
        '
        'ColumnHeader363
        '
        Me.ColumnHeader363.Text = "Reponse Enonce"
        '
        'ColumnHeader364
        '
        Me.ColumnHeader364.Text = "Observation"
        '
        'ColumnHeader365
        '
        Me.ColumnHeader365.Text = "Temps Exercice"
        '
        'ColumnHeader366
        '
        Me.ColumnHeader366.Text = "Points"
        '
        'ListView29
        '
        Me.ListView29.Columns.AddRange(New System.Windows.Forms.COLUMnHeader() {Me.ColumnHeader367, Me.ColumnHeader368, Me.ColumnHeader369, Me.ColumnHeader370, Me.ColumnHeader371, Me.ColumnHeader372, Me.ColumnHeader373, Me.ColumnHeader374, Me.ColumnHeader375, Me.ColumnHeader376, Me.ColumnHeader377, Me.ColumnHeader378, Me.ColumnHeader379})
        Me.ListView29.Location = New System.Drawing.Point(260, 216)
        Me.ListView29.Name = "ListView29"
        Me.ListView29.Size = New System.Drawing.Size(54, 24)
        Me.ListView29.TabIndex = 66
        Me.ListView29.UseCompatibleStateImageBehavior = False
        Me.ListView29.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader367
        '
        Me.ColumnHeader367.Text = "Date"
        '
        'ColumnHeader368
        '
        Me.ColumnHeader368.Text = "Nom"
        '
        'ColumnHeader369
        '
        Me.ColumnHeader369.Text = "Matière"
        '
        'ColumnHeader370
        '
        Me.ColumnHeader370.Text = "Leçon"
        '
        'ColumnHeader371
        '
        Me.ColumnHeader371.Text = "Niveau"
        '
        'ColumnHeader372
        '
        Me.ColumnHeader372.Text = "Opération"
        '
        'ColumnHeader373
        '
        Me.ColumnHeader373.Text = "Réponse"
        '
        'ColumnHeader374
        '
        Me.ColumnHeader374.Text = "Bonne réponse"
        Me.ColumnHeader374.Width = 85
        '
        'ColumnHeader375
        '
        Me.ColumnHeader375.Text = "Enoncé"
        '
        'ColumnHeader376
        '
        Me.ColumnHeader376.Text = "Reponse Enonce"
        '
        'ColumnHeader377
        '
        Me.ColumnHeader377.Text = "Observation"
        '
        'ColumnHeader378
        '
        Me.ColumnHeader378.Text = "Temps Exercice"
        '
        'ColumnHeader379
        '
        Me.ColumnHeader379.Text = "Points"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Olive
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(44, 123)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 24)
        Me.Label1.TabIndex = 89
        Me.Label1.Text = "Ta réponse"
        '
        'Tampon1Ok
        '
        Me.Tampon1Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon1Ok.Enabled = False
        Me.Tampon1Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon1Ok.ForeColor = System.Drawing.Color.Teal
        Me.Tampon1Ok.Location = New System.Drawing.Point(440, 266)
        Me.Tampon1Ok.Name = "Tampon1Ok"
        Me.Tampon1Ok.ReadOnly = True
        Me.Tampon1Ok.Size = New System.Drawing.Size(56, 22)
        Me.Tampon1Ok.TabIndex = 91
        Me.Tampon1Ok.Text = "Temps"
        Me.Tampon1Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tampon1Ok.Visible = False
        '
        'Tampon2Ok
        '
        Me.Tampon2Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon2Ok.Enabled = False
        Me.Tampon2Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon2Ok.ForeColor = System.Drawing.Color.Teal
        Me.Tampon2Ok.Location = New System.Drawing.Point(295, 293)
        Me.Tampon2Ok.Name = "Tampon2Ok"
        Me.Tampon2Ok.ReadOnly = True
        Me.Tampon2Ok.Size = New System.Drawing.Size(56, 22)
        Me.Tampon2Ok.TabIndex = 90
        Me.Tampon2Ok.Text = "Tampon2Ok"
        Me.Tampon2Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tampon2Ok.Visible = False
        '
        'Reponse2
        '
        Me.Reponse2.Location = New System.Drawing.Point(572, 277)
        Me.Reponse2.Name = "Reponse2"
        Me.Reponse2.Size = New System.Drawing.Size(90, 20)
        Me.Reponse2.TabIndex = 92
        '
        'PrimaireDevoirLettreMot
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(684, 161)
        Me.Controls.Add(Me.Reponse2)
        Me.Controls.Add(Me.Tampon1Ok)
        Me.Controls.Add(Me.Tampon2Ok)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListView19)
        Me.Controls.Add(Me.ListView18)
        Me.Controls.Add(Me.ListView17)
        Me.Controls.Add(Me.ListView16)
        Me.Controls.Add(Me.ListView15)
        Me.Controls.Add(Me.ListView14)
        Me.Controls.Add(Me.ListView13)
        Me.Controls.Add(Me.ListView12)
        Me.Controls.Add(Me.ListView11)
        Me.Controls.Add(Me.ListView10)
        Me.Controls.Add(Me.ListView9)
        Me.Controls.Add(Me.ListView8)
        Me.Controls.Add(Me.ListView7)
        Me.Controls.Add(Me.ListView6)
        Me.Controls.Add(Me.ListView5)
        Me.Controls.Add(Me.ListView24)
        Me.Controls.Add(Me.ListView25)
        Me.Controls.Add(Me.ListView26)
        Me.Controls.Add(Me.ListView27)
        Me.Controls.Add(Me.ListView28)
        Me.Controls.Add(Me.ListView29)
        Me.Controls.Add(Me.Chrono)
        Me.Controls.Add(Me.ReponseEnonce)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.ListView4)
        Me.Controls.Add(Me.ListView3)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.BtnReponse)
        Me.Controls.Add(Me.EnonceFait)
        Me.Controls.Add(Me.masquer)
        Me.Controls.Add(Me.ImageRater)
        Me.Controls.Add(Me.ImageTrouver)
        Me.Controls.Add(Me.MatiereFait)
        Me.Controls.Add(Me.LessonFait)
        Me.Controls.Add(Me.NiveauFait)
        Me.Controls.Add(Me.TexteTrouver)
        Me.Controls.Add(Me.TexteRater)
        Me.Controls.Add(Me.DateDuJour)
        Me.Controls.Add(Me.NomUtilisateur)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.OperationFait)
        Me.Controls.Add(Me.Reste)
        Me.Controls.Add(Me.ResteOk)
        Me.Controls.Add(Me.Reponse)
        Me.Controls.Add(Me.BtnOperation)
        Me.Controls.Add(Me.Point)
        Me.Controls.Add(Me.Observation)
        Me.Controls.Add(Me.ReponseOk)
        Me.Controls.Add(Me.Egal)
        Me.Controls.Add(Me.Signe)
        Me.Controls.Add(Me.Temps)
        Me.Controls.Add(Me.Nombre2)
        Me.Controls.Add(Me.Nombre1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(700, 200)
        Me.MinimumSize = New System.Drawing.Size(700, 200)
        Me.Name = "PrimaireDevoirLettreMot"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Devoir"
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

    ''' <summary>
    ''' Label showing ":" at x 196, placed between Nombre1 (x 61) and Nombre2 (x 230) on the row
    ''' near y 265.
    ''' </summary>
    Friend WithEvents Signe As System.Windows.Forms.Label
    ''' <summary>
    ''' Label showing "=" at x 363, after Nombre2, which completes the "Nombre1 : Nombre2 =" row.
    ''' </summary>
    Friend WithEvents Egal As System.Windows.Forms.Label
    ''' <summary>
    ''' Placed at y 462 next to TexteRater and TexteTrouver. The client area is only 161 pixels high
    ''' and the window size is fixed at 700x200, so controls placed this low fall outside the
    ''' visible area unless moved at run time.
    ''' </summary>
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Placed at (154, 462), also below the fixed 161-pixel client height.
    ''' </summary>
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' ColumnHeader1 to 12, then 14, 53 and 54, give ListView1 its 15 columns. Their order in
    ''' AddRange matches subitem indices 0 to 14 as built by BtnReponse_Click and written to
    ''' textfile1.
    ''' </summary>
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' This column's cells hold the Base64 ciphertext of the student's answer, not its plain text.
    ''' </summary>
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' The only ListView1 column given an explicit width, 85. Its cells hold the Base64 ciphertext
    ''' of the expected answer.
    ''' </summary>
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' A column's index comes from its place in AddRange, not from the number in its name. This
    ''' header is ListView1's thirteenth column, index 12, which holds the points.
    ''' </summary>
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ColumnHeader53 and 54 add Reste and ResteOk at indices 13 and 14. No other list here has
    ''' these two columns; the others stop at Points.
    ''' </summary>
    Friend WithEvents ColumnHeader53 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader54 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ColumnHeader13 and 15 to 26 form ListView2's 13 columns, with the same texts as ListView1's
    ''' first 13.
    ''' </summary>
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ColumnHeader27 to 39 form ListView3's 13 columns, with the same texts as ListView2.
    ''' </summary>
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader31 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader32 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader33 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader34 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader35 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader36 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader37 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader38 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader39 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ColumnHeader40 to 52 title ListView4's columns. The code reads ListView4 by position only:
    ''' column 0 as the observation, 1 as points and 2 as the time limit, from row 0 for a right
    ''' answer and row 1 for a wrong one. These header texts do not describe those values.
    ''' </summary>
    Friend WithEvents ColumnHeader40 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader41 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader42 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader43 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader44 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader45 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader46 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader47 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader48 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader49 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader50 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader51 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader52 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Each ListView from here on is a 54x24 box with 13 columns in Details view. It is placed
    ''' between y 186 and 218, below the visible client height.
    ''' </summary>
    Friend WithEvents ListView19 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader235 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader236 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader237 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader238 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader239 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader240 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader241 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader242 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader243 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader244 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader245 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader246 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader247 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ListView18 sits at (324, 216) with TabIndex 83 and ColumnHeader222 to 234 as its columns.
    ''' </summary>
    Friend WithEvents ListView18 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader222 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader223 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader224 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader225 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader226 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader227 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader228 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader229 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader230 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader231 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader232 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader233 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader234 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ListView17 sits at (262, 215) with TabIndex 87 and ColumnHeader209 to 221 as its columns.
    ''' </summary>
    Friend WithEvents ListView17 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader209 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader210 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader211 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader212 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader213 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader214 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader215 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader216 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader217 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader218 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader219 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader220 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader221 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ListView16 sits at (143, 218) with TabIndex 88 and ColumnHeader196 to 208 as its columns.
    ''' </summary>
    Friend WithEvents ListView16 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader196 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader197 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader198 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader199 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader200 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader201 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader202 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader203 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader204 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader205 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader206 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader207 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader208 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ListView15's AddRange spells the type COLUMnHeader. VB names are case-insensitive, so it is
    ''' the same ColumnHeader type.
    ''' </summary>
    Friend WithEvents ListView15 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader183 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader184 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader185 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader186 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader187 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader188 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader189 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader190 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader191 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader192 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader193 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader194 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader195 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ListView14 sits at (75, 218) with TabIndex 84 and ColumnHeader170 to 182 as its columns.
    ''' </summary>
    Friend WithEvents ListView14 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader170 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader171 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader172 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader173 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader174 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader175 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader176 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader177 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader178 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader179 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader180 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader181 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader182 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ListView13 sits at (10, 218) with TabIndex 85 and ColumnHeader157 to 169 as its columns.
    ''' </summary>
    Friend WithEvents ListView13 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader157 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader158 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader159 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader160 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader161 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader162 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader163 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader164 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader165 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader166 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader167 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader168 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader169 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ListView12 sits at (623, 186), the rightmost box of the row at y 186, with ColumnHeader144
    ''' to 156 as its columns.
    ''' </summary>
    Friend WithEvents ListView12 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader144 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader145 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader146 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader147 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader148 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader149 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader150 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader151 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader152 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader153 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader154 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader155 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader156 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ListView11 sits at (562, 186) with ColumnHeader131 to 143 as its columns.
    ''' </summary>
    Friend WithEvents ListView11 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader131 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader132 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader133 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader134 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader135 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader136 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader137 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader138 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader139 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader140 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader141 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader142 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader143 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ListView10 sits at (502, 186) with ColumnHeader118 to 130 as its columns.
    ''' </summary>
    Friend WithEvents ListView10 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader118 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader119 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader120 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader121 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader122 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader123 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader124 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader125 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader126 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader127 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader128 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader129 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader130 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ListView9 sits at (442, 186) with ColumnHeader105 to 117 as its columns.
    ''' </summary>
    Friend WithEvents ListView9 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader105 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader106 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader107 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader108 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader109 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader110 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader111 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader112 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader113 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader114 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader115 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader116 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader117 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ListView8 sits at (382, 186) with ColumnHeader92 to 104 as its columns.
    ''' </summary>
    Friend WithEvents ListView8 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader92 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader93 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader94 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader95 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader96 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader97 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader98 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader99 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader100 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader101 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader102 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader103 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader104 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ListView7 sits at (322, 186) with ColumnHeader79 to 91 as its columns.
    ''' </summary>
    Friend WithEvents ListView7 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader79 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader80 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader81 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader82 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader83 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader84 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader85 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader86 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader87 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader88 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader89 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader90 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader91 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ListView6 sits at (262, 186) with ColumnHeader66 to 78 as its columns.
    ''' </summary>
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader66 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader67 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader68 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader69 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader70 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader71 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader72 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader73 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader74 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader75 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader76 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader77 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader78 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ColumnHeader55 to 65 title ListView5's first 11 columns. BtnOperation_Click draws its
    ''' questions from ListView5 and reads subitems up to index 20. A ListViewItem can carry more
    ''' subitems than there are columns; the extra ones are stored but not displayed.
    ''' </summary>
    Friend WithEvents ColumnHeader55 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader56 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader57 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader58 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader59 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader60 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader61 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader62 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader63 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader64 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader65 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ColumnHeader300 and 301 fill ListView5's last two slots, Temps Exercice and Points, because
    ''' 66 and 67 belong to ListView6.
    ''' </summary>
    Friend WithEvents ColumnHeader300 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader301 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ListView24 sits at (130, 188) with ColumnHeader302 to 314. Its AddRange uses the same
    ''' COLUMnHeader spelling, which VB treats as ColumnHeader.
    ''' </summary>
    Friend WithEvents ListView24 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader302 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader303 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader304 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader305 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader306 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader307 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader308 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader309 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader310 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ColumnHeader311 is ListView24's tenth column, titled Reponse Enonce.
    ''' </summary>
    Friend WithEvents ColumnHeader311 As System.Windows.Forms.ColumnHeader
End Class
