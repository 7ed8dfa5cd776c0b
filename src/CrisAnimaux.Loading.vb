Partial Public Class CrisAnimaux
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This runs on the form's Load event, before the form is first shown. It builds the 94
    ''' descriptions, draws one index at random, puts that description in Enonce, starts Timer1, and
    ''' shows BtnOperation. It then reveals the matching ImageN and starts the matching cry. All of
    ''' this happens before the window appears, so the sound can begin before the form is visible.
    ''' Only one animal is chosen per load.
    ''' </summary>
    Private Sub CrisAnimaux_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        BtnOperation.Visible = True
        ' compteur is an Integer, so it starts at 0. While the table is filled it only adds zero,
        ' which makes tableau(compteur + 1) the same slot as tableau(1). It gets the random pick
        ' only after all 94 entries are stored. If that assignment moved above the filling, every
        ' entry would be shifted by the picked value, and the text would no longer match the
        ' picture and the sound.
        Dim compteur As Integer
        ' Dim tableau(200) creates 201 slots, numbered 0 to 200. Only slots 1 to 94 are filled
        ' here, so slot 0 and slots 95 to 200 stay Nothing. The text in slot N must describe the
        ' same animal as ImageN and the wav file played in block N, because all three are chosen
        ' by the same index.
        Dim tableau(200) As String

        ' The slot number here is compteur + N with compteur still 0, so this is slot 1. The
        ' number added in each line must keep matching ImageN and block N for the same animal.
        tableau(compteur + 1) = "Le coq vit dans un poulailler. Mâle de la poule, de la perdrix, du faisan. En Afrique, souvent utilisé pour des cérémonies traditionnelles."
        tableau(compteur + 2) = "La poule vit dans un poulailler. Femelle du coq, oiseau de basse-cour de la famille des gallinacés. En Afrique, souvent utilisé pour des cérémonies traditionnelles."
        tableau(compteur + 3) = "Le chien vit dans une cage. Mammifère domestique de la famille des canidés. En Afrique, c'est un animal mystérieux capable de ressentir la présence de mauvaise personne."
        tableau(compteur + 4) = "Le lapin vit dans un clapier. Mammifère rongeur sauvage ou domestique très apprécié pour sa chair."
        tableau(compteur + 5) = "Le crapaud vit dans l'eau. Batracien à la peau verruqueuse. Il émet des cris à la tombée de la nuit."
        tableau(compteur + 6) = "Le canard vit dans un poulailler. Genre de palmipède de la famille des anatidés."
        tableau(compteur + 7) = "Le cerf est un animal sauvage. Ruminant à cornes ramifiées de la famille des cervidés."
        tableau(compteur + 8) = "Le tigre est un animal sauvage. Grand mammifère carnassier d'Asie, au pelage jaune orangé et rayé de noir."
        tableau(compteur + 9) = "Le mouton vit dans la bergerie. Mammifère ruminant, souvent utilisées au Cameroun lors de certaines cérémonies traditionnelles"
        tableau(compteur + 10) = "La chèvre vit dans la bergerie. Mammifère ruminant à corne. Elles sont souvent utilisées au Cameroun lors des funérailles et certaines cérémonies traditionnelles."
        tableau(compteur + 11) = "Le chat vit dans le panier. Mammifère de la famille des félidés. En Afrique, il est un animal mystérieux qui ressent une mauvaise présence."
        tableau(compteur + 12) = "La vache vit dans l’étable. C'est la femmelle du taureau"
        tableau(compteur + 13) = "Les renards dorment dans une tanière. Mammifère carnassier de la famille des canidés."
        tableau(compteur + 14) = "L'âne vit dans l'écurie. Mammifère de l'ordre des ongulés, et de la famille des équidés."
        tableau(compteur + 15) = "Le cheval vit dans l'écurie. Mammifère de la famille des équidés."
        tableau(compteur + 16) = "Le lion est un animal sauvage. Mammifère carnassier de la famille des félidés."
        tableau(compteur + 17) = "Le dindon vit dans un poulailler. Gros oiseau de l'ordre des gallinacés."
        tableau(compteur + 18) = "Le paon vit dans un poulailler. Oiseau domestique de l'ordre des gallinacés, remarquable par son plumage."
        tableau(compteur + 19) = "L'éléphant est un animal sauvage. Mammifère pachyderme de l'ordre des proboscidiens."
        tableau(compteur + 20) = "Le singe vit dans les arbres. Mammifère de l'ordre des primates."
        tableau(compteur + 21) = "L'ours vit plus dans la zone polaire. Mammifère plantigrade de l'ordre des carnassiers."
        tableau(compteur + 22) = "Le daim vit dans des forêts mixtes. Ruminant de la famille des cervidés, dont la peau est très recherchée."
        tableau(compteur + 23) = "Le sanglier est un porc sauvage"
        tableau(compteur + 24) = "Le rat vit dans des trous. Mammifère rongeur répandu sur tout le globe."
        tableau(compteur + 25) = "Les loups sont des carnivores. Mammifère carnivore voisin du chien."
        tableau(compteur + 26) = "Les chameaux boivent beaucoup. Mammifère ruminant d'Asie centrale à deux bosses sur le dos."
        tableau(compteur + 27) = "Les buffles vivent en groupe. Mammifère ruminant de la famille des bovidés."
        tableau(compteur + 28) = "Les hérissons sont couverts de piquants. Mammifère insectivore"
        tableau(compteur + 29) = "Les pigeons aiment beaucoup les villes. Oiseau de l'ordre des colombins."
        tableau(compteur + 30) = "Les moineaux dorment dans un nid. Oiseau passereau au plumage gris marron."
        tableau(compteur + 31) = "Les merles dorment dans un nid. Les mâles ont un plumage noir et les femelles un plumage brun."
        tableau(compteur + 32) = "Les baleines sont aquatiques. Mammifère marin de l'ordre des cétacés."
        tableau(compteur + 33) = "Les corbeaux sont des oiseaux très noirs. Oiseau de la famille des corvidés. Le petit corbeau est appelé corbillat."
        tableau(compteur + 34) = "Les écureuils dorment dans les trous des arbres. Mammifère rongeur à queue touffue."
        tableau(compteur + 35) = "Les girafes sont très grandes de taille. Mammifère ruminant à long cou, qui vit en Afrique."
        tableau(compteur + 36) = "Les serpents tuent avec leur venin. Reptile allongé et sans membres. Il faut être prudent au champ ou en forêt, surout éviter les herbes près de la maison."
        tableau(compteur + 37) = "Les rhinocéros sont robustes. Mammifère caractérisé par la présence d'une ou de deux cornes médianes sur le museau."
        tableau(compteur + 38) = "Les abeilles produisent du miel. Insecte hyménoptère qui produit le miel et la cire."
        tableau(compteur + 39) = "Les panthères sont de grands chasseurs. Mammifère carnassier de la famille des félidés."
        tableau(compteur + 40) = "Les crocodiles vivent dans l’eau. Grand reptile des pays chauds, de l'ordre des crocodiliens."
        tableau(compteur + 41) = "Les oies vivent dans le poulailler. Gros oiseau palmipède dont une espèce est domestiquée."
        ' This text is identical to entry 41. Block 42 plays oies2.wav where block 41 plays
        ' oie.wav, so these two picks differ only in the picture control and the sound file.
        tableau(compteur + 42) = "Les oies vivent dans le poulailler. Gros oiseau palmipède dont une espèce est domestiquée."
        tableau(compteur + 43) = "Les alligators. Crocodile d'Amérique."
        tableau(compteur + 44) = "Les alouettes. Oiseau de l'ordre des passereaux."
        tableau(compteur + 45) = "Le babouin. Singe du genre cynocéphale."
        tableau(compteur + 46) = "Les blaireaux. Mammifère de la famille des mustélidés, à odeur fétide."
        tableau(compteur + 47) = "La chauve-souris. Mammifère à ailes membraneuses de la famille des chéiroptères. En Afrique, elle est réputée comme oiseau maléfique."
        tableau(compteur + 48) = "Les chimpanzés. Singe anthropoïde d'Afrique."
        tableau(compteur + 49) = "La chouette. Oiseau rapace nocturne."
        tableau(compteur + 50) = "La cigale. Insecte ailé de l'ordre des homoptères dont le mâle fait entendre un bruit strident."
        tableau(compteur + 51) = "La cigogne. Oiseau échassier migrateur."
        tableau(compteur + 52) = "Le coucou. Oiseau qui dépose ses oeufs dans le nid des autres."
        tableau(compteur + 53) = "Le coyote. Mammifère carnassier d'Amérique, voisin du loup."
        tableau(compteur + 54) = "Le diable-de-tasmanie"
        tableau(compteur + 55) = "Le dromadaire. Chameau à une bosse."
        tableau(compteur + 56) = "L'éléphant-de-mer. Sorte de gros phoque."
        tableau(compteur + 57) = "Le faucon. Oiseau de proie que l'on dressait autrefois pour la chasse."
        tableau(compteur + 58) = "La fauvette. Oiseau passereau insectivore de couleur fauve."
        tableau(compteur + 59) = "Le flamant-rose. Oiseau de grande taille, à long cou, muni d'un bec lamelleux, qui appartient à l'ordre des échassiers."
        tableau(compteur + 60) = "Le goéland. Oiseau palmipède voisin de la mouette."
        tableau(compteur + 61) = "Le gorille. Grand singe anthropoïde d'Afrique."
        tableau(compteur + 62) = "La grenouille. Amphibien dont les pattes postérieures développées lui permettent de sauter et de nager."
        tableau(compteur + 63) = "Le grillon. Insecte sauteur noir de l'ordre des orthoptères."
        tableau(compteur + 64) = "La grive. Oiseau du genre merle."
        tableau(compteur + 65) = "Le hibou. Oiseau de proie nocturne. Souvent, il chante près des maisons dans la nuit et les enfants sont effrayés."
        tableau(compteur + 66) = "L'hirondelle. Oiseau passereau migrateur à dos noir et à ventre blanc."
        tableau(compteur + 67) = "La hyène. Mammifère carnassier qui se nourrit des restes d'animaux tués par les grands fauves."
        tableau(compteur + 68) = "Le indri. Lémurien de Madagascar, qui vit dans les arbres et se nourrit de végétaux."
        tableau(compteur + 69) = "Le koala. Marsupial qui vit en Australie."
        tableau(compteur + 70) = "Le léopard. Panthère d'Afrique."
        tableau(compteur + 71) = "La linotte. Oiseau passereau."
        tableau(compteur + 72) = "Le lion. Mammifère carnassier de la famille des félidés. Encore appelé roi des animaux."
        tableau(compteur + 73) = "La loutre. Mammifère carnassier aquatique."
        tableau(compteur + 74) = "Le manchot. Oiseau palmipède dont les moignons d'ailes font office de nageoires."
        tableau(compteur + 75) = "La marmotte. Mammifère rongeur qui reste endormi pendant l'hiver."
        tableau(compteur + 76) = "La mesange. Petit oiseau passereau."
        tableau(compteur + 77) = "La mouche. Insecte de l'ordre des diptères qui est toujours présent où c'est sale. Pour éviter les mouches, il faut éviter la saleté."
        tableau(compteur + 78) = "La mouette. Oiseau palmipède voisin du goéland, mais plus petit."
        tableau(compteur + 79) = "Le moustique. Insecte de l'ordre des diptères. Certains parmi eux transmettent le paludisme. Il est conseillé de dormir dans une moustiquaire imprégnée et d'éviter les flaques d'eau près de la maison ainsi que de la saleté."
        tableau(compteur + 80) = "Le panda. Mammifère arboricole du Tibet et de la Chine."
        tableau(compteur + 81) = "Le phragmite. Fauvette des marais ou fauvette des joncs. Oiseau passereau insectivore de couleur fauve."
        tableau(compteur + 82) = "La pie. Oiseau passereau à plumage noir et blanc."
        tableau(compteur + 83) = "Le pinson. Petit oiseau passereau au plumage bleu et noir et à la gorge rouge."
        tableau(compteur + 84) = "Le pouillot. Oiseau qui ressemble à la fauvette, de couleur gris verdâtre et au ventre jaune."
        tableau(compteur + 85) = "Le puma. Mammifère carnassier d'Amérique."
        tableau(compteur + 86) = "Le rossignol. Oiseau passereau au chant mélodieux."
        tableau(compteur + 87) = "Le rouge-gorge. Oiseau passereau à gorge rouge."
        tableau(compteur + 88) = "La sauterelle. Insecte sauteur qui s'attaque souvent en groupe dans des plantations pour détruire les cultures.."
        tableau(compteur + 89) = "Le serpent à sonnette encore appelé crotale. Généralement, Il a une queue qui vibre quand il se déplace ou quand il est sur la défensive. "
        tableau(compteur + 90) = "Le tigre. Grand mammifère carnassier d'Asie, au pelage jaune orangé et rayé de noir."
        tableau(compteur + 91) = "La tortue. Genre de reptiles dont le corps est enfermé dans une carapace osseuse. Elle est caractérisée par sa lenteur."
        tableau(compteur + 92) = "Le vanneau. Oiseau échassier d'Europe."
        tableau(compteur + 93) = "Le zèbre. Mammifère d'Afrique dont la robe blanchâtre est rayée de bandes noires ou marron."
        ' This text is identical to entry 15. Block 94 plays cheval-galot.wav, while block 15
        ' plays cheval.wav with Image15.
        tableau(compteur + 94) = "Le cheval vit dans l'écurie. Mammifère de la famille des équidés."


        ' Randomize with no argument seeds the generator from the system timer. Without it, Rnd
        ' produces the same sequence on every run of the program, so the first animal shown after
        ' each start would always be the same.
        Randomize()
        ' Rnd returns a value at least 0 and below 1, so 94 * Rnd() lies in [0, 94). Int truncates
        ' that to a whole number from 0 to 93, and the + 1 shifts the range to 1..94, which
        ' matches the filled table slots and the If blocks below. For example, Rnd() = 0.5 gives
        ' Int(47.0) + 1 = 48, and Rnd() = 0.9999 gives Int(93.99) + 1 = 94. The constant 94 must
        ' equal both the number of filled entries and the number of If blocks. If it is raised
        ' without adding both, some picks land on a slot that is still Nothing, so no text shows
        ' and no block matches. Past 200 the index is outside the array and the read throws. If it
        ' is lowered, the last animals can never be drawn.
        compteur = Int(94 * Rnd()) + 1
        Enonce.Visible = True
        ' Timer1 starts on every load, before the picture is revealed and before the sound begins,
        ' so its first interval is counted from this point and not from when the cry starts.
        Timer1.Start()
        BtnOperation.Visible = True
        ' compteur is always between 1 and 94 here, so this read never reaches slot 0 or an
        ' unfilled slot. The text shown and the picture and sound chosen below all come from this
        ' same value.
        Enonce.Text = tableau(compteur)


        ' These 94 blocks are separate If statements, not an ElseIf chain. Since compteur holds a
        ' single value from 1 to 94, exactly one block runs on each load. Block N shows ImageN and
        ' plays one wav file. Adding an animal takes four changes together: a table entry, a
        ' picture control with the next number, a new block, and a higher constant in the draw
        ' above.
        If compteur = 1 Then
            Image1.Visible = True
            ' BringToFront moves the chosen picture to the top of its parent's z-order, so it is
            ' drawn above any sibling control that overlaps it. Each block calls it only on its
            ' own ImageN.
            Image1.BringToFront()
            ' The sound path is absolute and fixed to drive C, and the folder name contains
            ' spaces. The file names carry no accents (chevre, ecureuil, elephant-de-mer), even
            ' where the French text does, so a file on disk must be named exactly as written here.
            ' Every block repeats the same folder, so moving the sounds means editing all 94
            ' paths. If a file is missing or is not a valid wave file, Play throws and this
            ' handler catches nothing. The text and picture are already set by then, because they
            ' come first.
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\coq.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            ' Play returns at once and the sound continues in the background, so the form finishes
            ' loading while the cry is still playing. The player is created inside the block and
            ' is not kept anywhere after this point.
            play.Play()
        End If
        If compteur = 2 Then
            Image2.Visible = True
            Image2.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\poule.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 3 Then
            Image3.Visible = True
            Image3.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chien.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 4 Then
            Image4.Visible = True
            Image4.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\lapin.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 5 Then
            Image5.Visible = True
            Image5.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\crapaud.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 6 Then
            Image6.Visible = True
            Image6.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\canard.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 7 Then
            Image7.Visible = True
            Image7.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\cerf.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 8 Then
            Image8.Visible = True
            Image8.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\tigre.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If

        If compteur = 9 Then
            Image9.Visible = True
            Image9.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\mouton.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If

        If compteur = 10 Then
            Image10.Visible = True
            Image10.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chevre.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 11 Then
            Image11.Visible = True
            Image11.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chat.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 12 Then
            Image12.Visible = True
            Image12.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\vache.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 13 Then
            Image13.Visible = True
            Image13.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\renard.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 14 Then
            Image14.Visible = True
            Image14.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\ane.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 15 Then
            Image15.Visible = True
            Image15.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\cheval.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 16 Then
            Image16.Visible = True
            Image16.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\lion.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 17 Then
            Image17.Visible = True
            Image17.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\dindon.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 18 Then
            Image18.Visible = True
            Image18.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\paon.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 19 Then
            Image19.Visible = True
            Image19.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\elephant.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 20 Then
            Image20.Visible = True
            Image20.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\singe.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 21 Then
            Image21.Visible = True
            Image21.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\ours.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 22 Then
            Image22.Visible = True
            Image22.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\daim.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 23 Then
            Image23.Visible = True
            Image23.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\sanglier.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 24 Then
            Image24.Visible = True
            Image24.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\rat.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 25 Then
            Image25.Visible = True
            Image25.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\loup.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 26 Then
            Image26.Visible = True
            Image26.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chameau.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 27 Then
            Image27.Visible = True
            Image27.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\buffle.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 28 Then
            Image28.Visible = True
            Image28.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\herisson.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 29 Then
            Image29.Visible = True
            Image29.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\pigeon.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 30 Then
            Image30.Visible = True
            Image30.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\moineau.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 31 Then
            Image31.Visible = True
            Image31.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\merle.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 32 Then
            Image32.Visible = True
            Image32.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\baleine.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 33 Then
            Image33.Visible = True
            Image33.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\corbeau.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 34 Then
            Image34.Visible = True
            Image34.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\ecureuil.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 35 Then
            Image35.Visible = True
            Image35.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\girafe.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 36 Then
            Image36.Visible = True
            Image36.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\serpent.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 37 Then
            Image37.Visible = True
            Image37.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\rhinoceros.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 38 Then
            Image38.Visible = True
            Image38.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\abeille.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 39 Then
            Image39.Visible = True
            Image39.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\panthere.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 40 Then
            Image40.Visible = True
            Image40.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\crocodile.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 41 Then
            Image41.Visible = True
            Image41.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\oie.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 42 Then
            Image42.Visible = True
            Image42.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\oies2.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 43 Then
            Image43.Visible = True
            Image43.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\alligator.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 44 Then
            Image44.Visible = True
            Image44.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\alouette.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 45 Then
            Image45.Visible = True
            Image45.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\babouin.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 46 Then
            Image46.Visible = True
            Image46.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\blaireau.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 47 Then
            Image47.Visible = True
            Image47.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chauve-souris.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 48 Then
            Image48.Visible = True
            Image48.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chimpanze.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 49 Then
            Image49.Visible = True
            Image49.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chouette.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 50 Then
            Image50.Visible = True
            Image50.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\cigale.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 51 Then
            Image51.Visible = True
            Image51.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\cigogne.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 52 Then
            Image52.Visible = True
            Image52.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\coucou.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 53 Then
            Image53.Visible = True
            Image53.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\coyote.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 54 Then
            Image54.Visible = True
            Image54.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\diable-de-tasmanie.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 55 Then
            Image55.Visible = True
            Image55.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\dromadaire.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 56 Then
            Image56.Visible = True
            Image56.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\elephant-de-mer.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 57 Then
            Image57.Visible = True
            Image57.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\faucon.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 58 Then
            Image58.Visible = True
            Image58.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\fauvette.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 59 Then
            Image59.Visible = True
            Image59.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\flamant-rose.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 60 Then
            Image60.Visible = True
            Image60.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\goeland.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 61 Then
            Image61.Visible = True
            Image61.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\gorille.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 62 Then
            Image62.Visible = True
            Image62.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\grenouille.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 63 Then
            Image63.Visible = True
            Image63.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\grillon.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 64 Then
            Image64.Visible = True
            Image64.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\grive.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 65 Then
            Image65.Visible = True
            Image65.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\hibou.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 66 Then
            Image66.Visible = True
            Image66.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\hirondelle.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 67 Then
            Image67.Visible = True
            Image67.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\hyene.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 68 Then
            Image68.Visible = True
            Image68.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\indri.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 69 Then
            Image69.Visible = True
            Image69.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\koala.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 70 Then
            Image70.Visible = True
            Image70.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\leopard.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 71 Then
            Image71.Visible = True
            Image71.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\linotte.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 72 Then
            Image72.Visible = True
            Image72.BringToFront()
            ' This is the same lion.wav as block 16. Entries 16 and 72 describe the same animal
            ' with different text and different picture controls.
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\lion.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 73 Then
            Image73.Visible = True
            Image73.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\loutre.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 74 Then
            Image74.Visible = True
            Image74.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\manchot.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 75 Then
            Image75.Visible = True
            Image75.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\marmotte.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 76 Then
            Image76.Visible = True
            Image76.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\mesange.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 77 Then
            Image77.Visible = True
            Image77.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\mouche.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 78 Then
            Image78.Visible = True
            Image78.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\mouette.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 79 Then
            Image79.Visible = True
            Image79.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\moustique.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 80 Then
            Image80.Visible = True
            Image80.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\panda.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 81 Then
            Image81.Visible = True
            Image81.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\phragmite.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 82 Then
            Image82.Visible = True
            Image82.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\pie.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 83 Then
            Image83.Visible = True
            Image83.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\pinson.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 84 Then
            Image84.Visible = True
            Image84.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\pouillot.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 85 Then
            Image85.Visible = True
            Image85.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\puma.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 86 Then
            Image86.Visible = True
            Image86.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\rossignol.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 87 Then
            Image87.Visible = True
            Image87.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\rouge-gorge.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 88 Then
            Image88.Visible = True
            Image88.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\sauterelle.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 89 Then
            Image89.Visible = True
            Image89.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\serpent-sonnette.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 90 Then
            Image90.Visible = True
            Image90.BringToFront()
            ' This is the same tigre.wav as block 8. Entries 8 and 90 describe the same animal
            ' with different text and different picture controls.
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\tigre.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 91 Then
            Image91.Visible = True
            Image91.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\tortue.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 92 Then
            Image92.Visible = True
            Image92.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\vanneau.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 93 Then
            Image93.Visible = True
            Image93.BringToFront()
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\zebre.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
        If compteur = 94 Then
            Image94.Visible = True
            Image94.BringToFront()
            ' This is the last block. 94 is the largest value that Int(94 * Rnd()) + 1 can
            ' produce.
            Dim play As New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\cheval-galot.wav") 'ici nous mettons le chemin prédéfini au sein du disque dure  
            play.Play()
        End If
    End Sub
End Class
