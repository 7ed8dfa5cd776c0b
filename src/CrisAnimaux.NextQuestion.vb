Imports System.Media
Partial Public Class CrisAnimaux
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a click on BtnOperation. It draws one index from 1 to 94, shows the matching text in
    ''' Enonce, puts the matching ImageN on top, and starts the matching .wav file. Index n ties
    ''' together three things that must stay in step: enonces(n), ImageN, and the If block that
    ''' tests ChoixAleatoire = n. Adding an animal means adding all three and raising the 94 in the
    ''' draw.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation.Click
        ' Only the index 94 block uses this variable. Every other block declares its own player
        ' inside its If, so that player exists only within that block.
        Dim MyAudio94 As SoundPlayer


        ' X is never assigned, so it keeps the Integer default of 0, and enonces(X + n) writes
        ' slot n. For example, enonces(X + 12) is slot 12. ChoixAleatoire holds the drawn index.
        Dim X, ChoixAleatoire As Integer
        ' A bound of 200 gives slots 0 to 200, 201 in all. Only slots 1 to 94 are filled, so slot
        ' 0 and slots 95 to 200 stay Nothing. The draw below never reaches them, but any index
        ' outside 1 to 94 would read an unset slot.
        Dim enonces(200) As String


        ' The array is local to this handler, so the whole table is rebuilt with the same texts on
        ' every click.
        enonces(X + 1) = "Le coq vit dans un poulailler. Mâle de la poule, de la perdrix, du faisan. En Afrique, souvent utilisé pour des cérémonies traditionnelles."
        ' Every slot from 1 to 94 is written once, in rising order. The order of these assignments
        ' has no effect on the result, because the table is read only after the last one is
        ' written.
        enonces(X + 2) = "La poule vit dans un poulailler. Femelle du coq, oiseau de basse-cour de la famille des gallinacés. En Afrique, souvent utilisé pour des cérémonies traditionnelles."
        ' Slot 3 belongs with Image3 and chien.wav further down. Moving a text to another slot
        ' without moving its image and sound would show one animal's text beside another animal's
        ' picture and cry.
        enonces(X + 3) = "Le chien vit dans une cage. Mammifère domestique de la famille des canidés. En Afrique, c'est un animal mystérieux capable de ressentir la présence de mauvaise personne."
        enonces(X + 4) = "Le lapin vit dans un clapier. Mammifère rongeur sauvage ou domestique très apprécié pour sa chair."
        ' Slot 5 is the toad and plays crapaud.wav, while slot 62 describes the frog and plays
        ' grenouille.wav. The two amphibians are separate entries with their own images and files.
        enonces(X + 5) = "Le crapaud vit dans l'eau. Batracien à la peau verruqueuse. Il émet des cris à la tombée de la nuit."
        enonces(X + 6) = "Le canard vit dans un poulailler. Genre de palmipède de la famille des anatidés."
        ' Slot 7 (deer) and slot 22 (fallow deer) are separate animals, each with its own image
        ' and its own file, cerf.wav and daim.wav.
        enonces(X + 7) = "Le cerf est un animal sauvage. Ruminant à cornes ramifiées de la famille des cervidés."
        ' Slot 8 is the first of two tiger texts. Slot 90 repeats its second sentence after a
        ' shorter opening, and both blocks play tigre.wav.
        enonces(X + 8) = "Le tigre est un animal sauvage. Grand mammifère carnassier d'Asie, au pelage jaune orangé et rayé de noir."
        enonces(X + 9) = "Le mouton vit dans la bergerie. Mammifère ruminant, souvent utilisées au Cameroun lors de certaines cérémonies traditionnelles"
        enonces(X + 10) = "La chèvre vit dans la bergerie. Mammifère ruminant à corne. Elles sont souvent utilisées au Cameroun lors des funérailles et certaines cérémonies traditionnelles."
        enonces(X + 11) = "Le chat vit dans le panier. Mammifère de la famille des félidés. En Afrique, il est un animal mystérieux qui ressent une mauvaise présence."
        ' This text and slot 40 use a typographic apostrophe where most other texts use a straight
        ' one. The label shows each character as written, so the source file must be saved in an
        ' encoding that keeps these and the accented letters.
        enonces(X + 12) = "La vache vit dans l’étable. C'est la femmelle du taureau"
        enonces(X + 13) = "Les renards dorment dans une tanière. Mammifère carnassier de la famille des canidés."
        enonces(X + 14) = "L'âne vit dans l'écurie. Mammifère de l'ordre des ongulés, et de la famille des équidés."
        ' Slot 15 is the horse text that slot 94 repeats word for word, so a search for this
        ' sentence finds both entries.
        enonces(X + 15) = "Le cheval vit dans l'écurie. Mammifère de la famille des équidés."
        ' Slot 16 is one of two lion texts. Slot 72 words the lion differently, yet both indexes
        ' lead to the same sound.
        enonces(X + 16) = "Le lion est un animal sauvage. Mammifère carnassier de la famille des félidés."
        enonces(X + 17) = "Le dindon vit dans un poulailler. Gros oiseau de l'ordre des gallinacés."
        enonces(X + 18) = "Le paon vit dans un poulailler. Oiseau domestique de l'ordre des gallinacés, remarquable par son plumage."
        enonces(X + 19) = "L'éléphant est un animal sauvage. Mammifère pachyderme de l'ordre des proboscidiens."
        ' Slot 20 is the general monkey text. Slots 45, 48 and 61 cover the baboon, chimpanzee and
        ' gorilla, each with its own image and sound file.
        enonces(X + 20) = "Le singe vit dans les arbres. Mammifère de l'ordre des primates."
        enonces(X + 21) = "L'ours vit plus dans la zone polaire. Mammifère plantigrade de l'ordre des carnassiers."
        enonces(X + 22) = "Le daim vit dans des forêts mixtes. Ruminant de la famille des cervidés, dont la peau est très recherchée."
        enonces(X + 23) = "Le sanglier est un porc sauvage"
        enonces(X + 24) = "Le rat vit dans des trous. Mammifère rongeur répandu sur tout le globe."
        enonces(X + 25) = "Les loups sont des carnivores. Mammifère carnivore voisin du chien."
        ' Slot 26 (two humps) and slot 55 (one hump) are separate entries with their own images
        ' and their own sound files.
        enonces(X + 26) = "Les chameaux boivent beaucoup. Mammifère ruminant d'Asie centrale à deux bosses sur le dos."
        enonces(X + 27) = "Les buffles vivent en groupe. Mammifère ruminant de la famille des bovidés."
        enonces(X + 28) = "Les hérissons sont couverts de piquants. Mammifère insectivore"
        enonces(X + 29) = "Les pigeons aiment beaucoup les villes. Oiseau de l'ordre des colombins."
        enonces(X + 30) = "Les moineaux dorment dans un nid. Oiseau passereau au plumage gris marron."
        enonces(X + 31) = "Les merles dorment dans un nid. Les mâles ont un plumage noir et les femelles un plumage brun."
        enonces(X + 32) = "Les baleines sont aquatiques. Mammifère marin de l'ordre des cétacés."
        enonces(X + 33) = "Les corbeaux sont des oiseaux très noirs. Oiseau de la famille des corvidés. Le petit corbeau est appelé corbillat."
        enonces(X + 34) = "Les écureuils dorment dans les trous des arbres. Mammifère rongeur à queue touffue."
        enonces(X + 35) = "Les girafes sont très grandes de taille. Mammifère ruminant à long cou, qui vit en Afrique."
        ' Slot 36 is the general snake text and plays serpent.wav. Slot 89 describes the
        ' rattlesnake and plays a different file.
        enonces(X + 36) = "Les serpents tuent avec leur venin. Reptile allongé et sans membres. Il faut être prudent au champ ou en forêt, surout éviter les herbes près de la maison."
        enonces(X + 37) = "Les rhinocéros sont robustes. Mammifère caractérisé par la présence d'une ou de deux cornes médianes sur le museau."
        enonces(X + 38) = "Les abeilles produisent du miel. Insecte hyménoptère qui produit le miel et la cire."
        enonces(X + 39) = "Les panthères sont de grands chasseurs. Mammifère carnassier de la famille des félidés."
        enonces(X + 40) = "Les crocodiles vivent dans l’eau. Grand reptile des pays chauds, de l'ordre des crocodiliens."
        enonces(X + 41) = "Les oies vivent dans le poulailler. Gros oiseau palmipède dont une espèce est domestiquée."
        ' This text repeats slot 41 word for word. The two entries differ only in their image and
        ' their sound file (oie.wav for 41, oies2.wav for 42).
        enonces(X + 42) = "Les oies vivent dans le poulailler. Gros oiseau palmipède dont une espèce est domestiquée."
        ' Most texts from here on open with the animal's name and a period, then a short
        ' definition. The earlier slots instead begin with a sentence about where the animal
        ' lives.
        enonces(X + 43) = "Les alligators. Crocodile d'Amérique."
        enonces(X + 44) = "Les alouettes. Oiseau de l'ordre des passereaux."
        enonces(X + 45) = "Le babouin. Singe du genre cynocéphale."
        enonces(X + 46) = "Les blaireaux. Mammifère de la famille des mustélidés, à odeur fétide."
        enonces(X + 47) = "La chauve-souris. Mammifère à ailes membraneuses de la famille des chéiroptères. En Afrique, elle est réputée comme oiseau maléfique."
        enonces(X + 48) = "Les chimpanzés. Singe anthropoïde d'Afrique."
        enonces(X + 49) = "La chouette. Oiseau rapace nocturne."
        enonces(X + 50) = "La cigale. Insecte ailé de l'ordre des homoptères dont le mâle fait entendre un bruit strident."
        enonces(X + 51) = "La cigogne. Oiseau échassier migrateur."
        enonces(X + 52) = "Le coucou. Oiseau qui dépose ses oeufs dans le nid des autres."
        enonces(X + 53) = "Le coyote. Mammifère carnassier d'Amérique, voisin du loup."
        ' Slot 54 holds only the animal's name, so when index 54 is drawn the label shows that
        ' name and nothing more.
        enonces(X + 54) = "Le diable-de-tasmanie"
        enonces(X + 55) = "Le dromadaire. Chameau à une bosse."
        enonces(X + 56) = "L'éléphant-de-mer. Sorte de gros phoque."
        enonces(X + 57) = "Le faucon. Oiseau de proie que l'on dressait autrefois pour la chasse."
        enonces(X + 58) = "La fauvette. Oiseau passereau insectivore de couleur fauve."
        enonces(X + 59) = "Le flamant-rose. Oiseau de grande taille, à long cou, muni d'un bec lamelleux, qui appartient à l'ordre des échassiers."
        ' Slot 60 (goéland) and slot 78 (mouette) each name the other as a close relative. They
        ' still play separate files, goeland.wav and mouette.wav.
        enonces(X + 60) = "Le goéland. Oiseau palmipède voisin de la mouette."
        enonces(X + 61) = "Le gorille. Grand singe anthropoïde d'Afrique. "
        enonces(X + 62) = "La grenouille. Amphibien dont les pattes postérieures développées lui permettent de sauter et de nager."
        enonces(X + 63) = "Le grillon. Insecte sauteur noir de l'ordre des orthoptères."
        enonces(X + 64) = "La grive. Oiseau du genre merle."
        enonces(X + 65) = "Le hibou. Oiseau de proie nocturne. Souvent, il chante près des maisons dans la nuit et les enfants sont effrayés."
        enonces(X + 66) = "L'hirondelle. Oiseau passereau migrateur à dos noir et à ventre blanc."
        enonces(X + 67) = "La hyène. Mammifère carnassier qui se nourrit des restes d'animaux tués par les grands fauves."
        enonces(X + 68) = "Le indri. Lémurien de Madagascar, qui vit dans les arbres et se nourrit de végétaux."
        enonces(X + 69) = "Le koala. Marsupial qui vit en Australie."
        enonces(X + 70) = "Le léopard. Panthère d'Afrique."
        enonces(X + 71) = "La linotte. Oiseau passereau."
        ' Slot 72 is the second lion text; slot 16 holds the first, in different words.
        enonces(X + 72) = "Le lion. Mammifère carnassier de la famille des félidés. Encore appelé roi des animaux."
        enonces(X + 73) = "La loutre. Mammifère carnassier aquatique."
        enonces(X + 74) = "Le manchot. Oiseau palmipède dont les moignons d'ailes font office de nageoires."
        enonces(X + 75) = "La marmotte. Mammifère rongeur qui reste endormi pendant l'hiver."
        enonces(X + 76) = "La mesange. Petit oiseau passereau."
        enonces(X + 77) = "La mouche. Insecte de l'ordre des diptères qui est toujours présent où c'est sale. Pour éviter les mouches, il faut éviter la saleté."
        enonces(X + 78) = "La mouette. Oiseau palmipède voisin du goéland, mais plus petit."
        ' Slot 79 is the longest text in the table. How much of it shows depends on how Enonce is
        ' laid out, and this handler never changes that layout; it only sets Text.
        enonces(X + 79) = "Le moustique. Insecte de l'ordre des diptères. Certains parmi eux transmettent le paludisme. Il est conseillé de dormir dans une moustiquaire imprégnée et d'éviter les flaques d'eau près de la maison ainsi que de la saleté."
        enonces(X + 80) = "Le panda. Mammifère arboricole du Tibet et de la Chine."
        ' Slot 81's text names the warbler of slot 58 and ends with that slot's last sentence. The
        ' two entries still keep separate images and sound files.
        enonces(X + 81) = "Le phragmite. Fauvette des marais ou fauvette des joncs. Oiseau passereau insectivore de couleur fauve."
        enonces(X + 82) = "La pie. Oiseau passereau à plumage noir et blanc."
        enonces(X + 83) = "Le pinson. Petit oiseau passereau au plumage bleu et noir et à la gorge rouge."
        enonces(X + 84) = "Le pouillot. Oiseau qui ressemble à la fauvette, de couleur gris verdâtre et au ventre jaune."
        enonces(X + 85) = "Le puma. Mammifère carnassier d'Amérique."
        enonces(X + 86) = "Le rossignol. Oiseau passereau au chant mélodieux."
        enonces(X + 87) = "Le rouge-gorge. Oiseau passereau à gorge rouge."
        enonces(X + 88) = "La sauterelle. Insecte sauteur qui s'attaque souvent en groupe dans des plantations pour détruire les cultures.."
        enonces(X + 89) = "Le serpent à sonnette encore appelé crotale. Généralement, Il a une queue qui vibre quand il se déplace ou quand il est sur la défensive. "
        enonces(X + 90) = "Le tigre. Grand mammifère carnassier d'Asie, au pelage jaune orangé et rayé de noir."
        enonces(X + 91) = "La tortue. Genre de reptiles dont le corps est enfermé dans une carapace osseuse. Elle est caractérisée par sa lenteur."
        enonces(X + 92) = "Le vanneau. Oiseau échassier d'Europe."
        enonces(X + 93) = "Le zèbre. Mammifère d'Afrique dont la robe blanchâtre est rayée de bandes noires ou marron."

        ' Slot 94 repeats the text of slot 15 exactly. Only Image94 and cheval-galot.wav tell it
        ' apart.
        enonces(X + 94) = "Le cheval vit dans l'écurie. Mammifère de la famille des équidés."

        ' Randomize seeds Rnd from the system timer. Without it, Rnd returns the same sequence
        ' every time the program starts, so the animals would come up in the same order on each
        ' run.
        Randomize()
        ' Rnd returns a value in [0, 1), so 94 * Rnd() lies in [0, 94). Int truncates that to 0 to
        ' 93, and the + 1 shifts it to 1 to 94; the + 0 changes nothing. For example, Rnd() = 0.5
        ' gives 47, which becomes 48. Rnd() = 0.999 gives 93.906, truncated to 93, which becomes
        ' 94. Int's result is already whole, so storing it in an Integer loses nothing. The 94
        ' must match the highest filled slot and the highest ImageN.
        ChoixAleatoire = Int((94 * Rnd()) + 0) + 1
        ' Enonce is made visible on every click, whatever index is drawn, so the text appears even
        ' if the label starts out hidden.
        Enonce.Visible = True
        ' Timer1 is started on every click, before the text, image and sound are set, so it is
        ' already running even when a Play call below throws.
        Timer1.Start()
        ' The button is set visible again on each click, so another draw can follow at once.
        ' Nothing here prevents a click while the previous sound is still playing.
        BtnOperation.Visible = True
        ' The text is read with the same index that the If blocks test below, so the text, picture
        ' and sound shown together always come from one slot.
        Enonce.Text = enonces(ChoixAleatoire)

        ' Each block below handles one index. ChoixAleatoire holds a single value, so exactly one
        ' block runs per click. This handler never sets an image back to hidden, so a picture
        ' shown by an earlier click can still be visible. BringToFront is what places the new
        ' picture above it; without that call the new picture could be covered by an older one.
        If ChoixAleatoire = 1 Then
            ' Visible has to be set as well as BringToFront. A control whose Visible is False
            ' stays hidden even at the top of the z-order.
            Image1.Visible = True
            Image1.BringToFront()
            ' A new player is built on every click that lands here. The variable ends with the If
            ' block, and nothing in this handler keeps a reference to it.
            Dim MyAudio As SoundPlayer
            ' The path is absolute, so this folder must exist at this exact place on the machine.
            ' SoundPlayer.Play loads the file and plays it without waiting, so the handler returns
            ' while the cry is still sounding. It throws if the file cannot be found or is not a
            ' wave file. Starting a new Play stops a sound still playing from an earlier click.
            MyAudio = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\coq.wav")
            ' Play comes last in each block, after the image is shown. If it throws for a missing
            ' file, the picture for this index is already on screen when the exception leaves the
            ' handler.
            MyAudio.Play()
        End If
        ' Each index block repeats the same four steps: show the image, raise it, build a player
        ' for one file, and play it. Adding an animal means copying a block and changing the
        ' index, the image name and the file name together.
        If ChoixAleatoire = 2 Then
            Image2.Visible = True
            Image2.BringToFront()
            Dim MyAudio2 As SoundPlayer
            MyAudio2 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\poule.wav")
            MyAudio2.Play()
        End If
        ' These are separate If statements, not ElseIf, so all 94 tests run on every click, even
        ' after a match. Only one test can be true, so the outcome is the same.
        If ChoixAleatoire = 3 Then
            Image3.Visible = True
            Image3.BringToFront()
            Dim MyAudio3 As SoundPlayer
            MyAudio3 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chien.wav")
            MyAudio3.Play()
        End If
        ' Index 4 ties the rabbit text in slot 4 to lapin.wav. Each block names its sound file by
        ' hand; the name is not derived from the text or from the image.
        If ChoixAleatoire = 4 Then
            Image4.Visible = True
            Image4.BringToFront()
            Dim MyAudio4 As SoundPlayer
            MyAudio4 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\lapin.wav")
            MyAudio4.Play()
        End If
        If ChoixAleatoire = 5 Then
            Image5.Visible = True
            Image5.BringToFront()
            Dim MyAudio5 As SoundPlayer
            MyAudio5 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\crapaud.wav")
            MyAudio5.Play()
        End If
        If ChoixAleatoire = 6 Then
            Image6.Visible = True
            Image6.BringToFront()
            Dim MyAudio6 As SoundPlayer
            MyAudio6 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\canard.wav")
            MyAudio6.Play()
        End If
        If ChoixAleatoire = 7 Then
            Image7.Visible = True
            Image7.BringToFront()
            Dim MyAudio7 As SoundPlayer
            MyAudio7 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\cerf.wav")
            MyAudio7.Play()
        End If
        If ChoixAleatoire = 8 Then
            Image8.Visible = True
            Image8.BringToFront()
            Dim MyAudio8 As SoundPlayer
            MyAudio8 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\tigre.wav")
            MyAudio8.Play()
        End If
        If ChoixAleatoire = 9 Then
            Image9.Visible = True
            Image9.BringToFront()
            Dim MyAudio9 As SoundPlayer
            MyAudio9 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\mouton.wav")
            MyAudio9.Play()
        End If
        If ChoixAleatoire = 10 Then
            Image10.Visible = True
            Image10.BringToFront()
            Dim MyAudio10 As SoundPlayer
            ' The file name chevre.wav has no accent, even though the text in slot 10 spells the
            ' animal with one. The path must match the name on disk, not the wording of the text.
            MyAudio10 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chevre.wav")
            MyAudio10.Play()
        End If
        If ChoixAleatoire = 11 Then
            Image11.Visible = True
            Image11.BringToFront()
            Dim MyAudio11 As SoundPlayer
            MyAudio11 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chat.wav")
            MyAudio11.Play()
        End If
        If ChoixAleatoire = 12 Then
            Image12.Visible = True
            Image12.BringToFront()
            Dim MyAudio12 As SoundPlayer
            MyAudio12 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\vache.wav")
            MyAudio12.Play()
        End If
        If ChoixAleatoire = 13 Then
            Image13.Visible = True
            Image13.BringToFront()
            Dim MyAudio13 As SoundPlayer
            MyAudio13 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\renard.wav")
            MyAudio13.Play()
        End If
        If ChoixAleatoire = 14 Then
            Image14.Visible = True
            Image14.BringToFront()
            Dim MyAudio14 As SoundPlayer
            ' ane.wav also drops the circumflex that the text in slot 14 uses.
            MyAudio14 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\ane.wav")
            MyAudio14.Play()
        End If
        If ChoixAleatoire = 15 Then
            Image15.Visible = True
            Image15.BringToFront()
            Dim MyAudio15 As SoundPlayer
            MyAudio15 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\cheval.wav")
            MyAudio15.Play()
        End If
        If ChoixAleatoire = 16 Then
            Image16.Visible = True
            Image16.BringToFront()
            Dim MyAudio16 As SoundPlayer
            MyAudio16 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\lion.wav")
            MyAudio16.Play()
        End If
        If ChoixAleatoire = 17 Then
            Image17.Visible = True
            Image17.BringToFront()
            Dim MyAudio17 As SoundPlayer
            MyAudio17 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\dindon.wav")
            MyAudio17.Play()
        End If
        If ChoixAleatoire = 18 Then
            Image18.Visible = True
            Image18.BringToFront()
            Dim MyAudio18 As SoundPlayer
            MyAudio18 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\paon.wav")
            MyAudio18.Play()
        End If
        If ChoixAleatoire = 19 Then
            Image19.Visible = True
            Image19.BringToFront()
            Dim MyAudio19 As SoundPlayer
            ' elephant.wav has no accents, unlike the text in slot 19. The elephant seal at index
            ' 56 has its own file.
            MyAudio19 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\elephant.wav")
            MyAudio19.Play()
        End If
        If ChoixAleatoire = 20 Then
            Image20.Visible = True
            Image20.BringToFront()
            Dim MyAudio20 As SoundPlayer
            MyAudio20 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\singe.wav")
            MyAudio20.Play()
        End If
        If ChoixAleatoire = 21 Then
            Image21.Visible = True
            Image21.BringToFront()
            Dim MyAudio21 As SoundPlayer
            MyAudio21 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\ours.wav")
            MyAudio21.Play()
        End If
        ' The blocks can be reordered freely. Each compares against a different constant, and none
        ' of them changes ChoixAleatoire, so their order has no effect.
        If ChoixAleatoire = 22 Then
            Image22.Visible = True
            Image22.BringToFront()
            Dim MyAudio22 As SoundPlayer
            MyAudio22 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\daim.wav")
            MyAudio22.Play()
        End If
        If ChoixAleatoire = 23 Then
            Image23.Visible = True
            Image23.BringToFront()
            Dim MyAudio23 As SoundPlayer
            MyAudio23 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\sanglier.wav")
            MyAudio23.Play()
        End If
        If ChoixAleatoire = 24 Then
            Image24.Visible = True
            Image24.BringToFront()
            Dim MyAudio24 As SoundPlayer
            MyAudio24 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\rat.wav")
            MyAudio24.Play()
        End If
        If ChoixAleatoire = 25 Then
            Image25.Visible = True
            Image25.BringToFront()
            Dim MyAudio25 As SoundPlayer
            MyAudio25 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\loup.wav")
            MyAudio25.Play()
        End If
        If ChoixAleatoire = 26 Then
            Image26.Visible = True
            Image26.BringToFront()
            Dim MyAudio26 As SoundPlayer
            MyAudio26 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chameau.wav")
            MyAudio26.Play()
        End If
        If ChoixAleatoire = 27 Then
            Image27.Visible = True
            Image27.BringToFront()
            Dim MyAudio27 As SoundPlayer
            MyAudio27 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\buffle.wav")
            MyAudio27.Play()
        End If
        If ChoixAleatoire = 28 Then
            Image28.Visible = True
            Image28.BringToFront()
            Dim MyAudio28 As SoundPlayer
            ' herisson.wav drops the accent of the text in slot 28.
            MyAudio28 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\herisson.wav")
            MyAudio28.Play()
        End If
        If ChoixAleatoire = 29 Then
            Image29.Visible = True
            Image29.BringToFront()
            Dim MyAudio29 As SoundPlayer
            MyAudio29 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\pigeon.wav")
            MyAudio29.Play()
        End If
        If ChoixAleatoire = 30 Then
            Image30.Visible = True
            Image30.BringToFront()
            Dim MyAudio30 As SoundPlayer
            MyAudio30 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\moineau.wav")
            MyAudio30.Play()
        End If
        If ChoixAleatoire = 31 Then
            Image31.Visible = True
            Image31.BringToFront()
            Dim MyAudio31 As SoundPlayer
            MyAudio31 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\merle.wav")
            MyAudio31.Play()
        End If
        If ChoixAleatoire = 32 Then
            Image32.Visible = True
            Image32.BringToFront()
            Dim MyAudio32 As SoundPlayer
            MyAudio32 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\baleine.wav")
            MyAudio32.Play()
        End If
        If ChoixAleatoire = 33 Then
            Image33.Visible = True
            Image33.BringToFront()
            Dim MyAudio33 As SoundPlayer
            MyAudio33 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\corbeau.wav")
            MyAudio33.Play()
        End If
        If ChoixAleatoire = 34 Then
            Image34.Visible = True
            Image34.BringToFront()
            Dim MyAudio34 As SoundPlayer
            ' ecureuil.wav drops the accent of the text in slot 34.
            MyAudio34 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\ecureuil.wav")
            MyAudio34.Play()
        End If
        If ChoixAleatoire = 35 Then
            Image35.Visible = True
            Image35.BringToFront()
            Dim MyAudio35 As SoundPlayer
            MyAudio35 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\girafe.wav")
            MyAudio35.Play()
        End If
        If ChoixAleatoire = 36 Then
            Image36.Visible = True
            Image36.BringToFront()
            Dim MyAudio36 As SoundPlayer
            ' Index 36 uses serpent.wav for the general snake. Index 89 has its own rattlesnake
            ' file, so the two snakes do not share a sound.
            MyAudio36 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\serpent.wav")
            MyAudio36.Play()
        End If
        If ChoixAleatoire = 37 Then
            Image37.Visible = True
            Image37.BringToFront()
            Dim MyAudio37 As SoundPlayer
            ' rhinoceros.wav has no accent, unlike the text in slot 37.
            MyAudio37 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\rhinoceros.wav")
            MyAudio37.Play()
        End If
        If ChoixAleatoire = 38 Then
            Image38.Visible = True
            Image38.BringToFront()
            Dim MyAudio38 As SoundPlayer
            MyAudio38 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\abeille.wav")
            MyAudio38.Play()
        End If
        If ChoixAleatoire = 39 Then
            Image39.Visible = True
            Image39.BringToFront()
            Dim MyAudio39 As SoundPlayer
            ' panthere.wav drops the grave accent from the text in slot 39.
            MyAudio39 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\panthere.wav")
            MyAudio39.Play()
        End If
        If ChoixAleatoire = 40 Then
            Image40.Visible = True
            Image40.BringToFront()
            Dim MyAudio40 As SoundPlayer
            MyAudio40 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\crocodile.wav")
            MyAudio40.Play()
        End If
        If ChoixAleatoire = 41 Then
            Image41.Visible = True
            Image41.BringToFront()
            Dim MyAudio41 As SoundPlayer
            ' oie.wav is singular, although slot 41's text speaks of geese in the plural. File
            ' names follow no fixed rule from the text.
            MyAudio41 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\oie.wav")
            MyAudio41.Play()
        End If
        ' Index 42 plays oies2.wav, a different file from oie.wav at index 41, even though their
        ' texts are identical.
        If ChoixAleatoire = 42 Then
            Image42.Visible = True
            Image42.BringToFront()
            Dim MyAudio42 As SoundPlayer
            MyAudio42 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\oies2.wav")
            MyAudio42.Play()
        End If
        If ChoixAleatoire = 43 Then
            Image43.Visible = True
            Image43.BringToFront()
            Dim MyAudio43 As SoundPlayer
            MyAudio43 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\alligator.wav")
            MyAudio43.Play()
        End If
        If ChoixAleatoire = 44 Then
            Image44.Visible = True
            Image44.BringToFront()
            Dim MyAudio44 As SoundPlayer
            MyAudio44 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\alouette.wav")
            MyAudio44.Play()
        End If
        If ChoixAleatoire = 45 Then
            Image45.Visible = True
            Image45.BringToFront()
            Dim MyAudio45 As SoundPlayer
            MyAudio45 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\babouin.wav")
            MyAudio45.Play()
        End If
        If ChoixAleatoire = 46 Then
            Image46.Visible = True
            Image46.BringToFront()
            Dim MyAudio46 As SoundPlayer
            MyAudio46 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\blaireau.wav")
            MyAudio46.Play()
        End If
        If ChoixAleatoire = 47 Then
            Image47.Visible = True
            Image47.BringToFront()
            Dim MyAudio47 As SoundPlayer
            ' This file name keeps the hyphen from the text in slot 47. A name typed without it
            ' would point at a different file.
            MyAudio47 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chauve-souris.wav")
            MyAudio47.Play()
        End If
        If ChoixAleatoire = 48 Then
            Image48.Visible = True
            Image48.BringToFront()
            Dim MyAudio48 As SoundPlayer
            MyAudio48 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chimpanze.wav")
            ' chimpanze.wav drops the accent of the text in slot 48.
            MyAudio48.Play()
        End If
        If ChoixAleatoire = 49 Then
            Image49.Visible = True
            Image49.BringToFront()
            Dim MyAudio49 As SoundPlayer
            MyAudio49 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chouette.wav")
            MyAudio49.Play()
        End If
        If ChoixAleatoire = 50 Then
            Image50.Visible = True
            Image50.BringToFront()
            Dim MyAudio50 As SoundPlayer
            MyAudio50 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\cigale.wav")
            MyAudio50.Play()
        End If
        If ChoixAleatoire = 51 Then
            Image51.Visible = True
            Image51.BringToFront()
            Dim MyAudio51 As SoundPlayer
            MyAudio51 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\cigogne.wav")
            MyAudio51.Play()
        End If
        If ChoixAleatoire = 52 Then
            Image52.Visible = True
            Image52.BringToFront()
            Dim MyAudio52 As SoundPlayer
            MyAudio52 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\coucou.wav")
            MyAudio52.Play()
        End If
        If ChoixAleatoire = 53 Then
            Image53.Visible = True
            Image53.BringToFront()
            Dim MyAudio53 As SoundPlayer
            MyAudio53 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\coyote.wav")
            MyAudio53.Play()
        End If
        If ChoixAleatoire = 54 Then
            Image54.Visible = True
            Image54.BringToFront()
            Dim MyAudio54 As SoundPlayer
            ' diable-de-tasmanie.wav keeps every hyphen of slot 54's name, the one entry whose
            ' text is that name alone.
            MyAudio54 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\diable-de-tasmanie.wav")
            MyAudio54.Play()
        End If
        If ChoixAleatoire = 55 Then
            Image55.Visible = True
            Image55.BringToFront()
            Dim MyAudio55 As SoundPlayer
            MyAudio55 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\dromadaire.wav")
            MyAudio55.Play()
        End If
        If ChoixAleatoire = 56 Then
            Image56.Visible = True
            Image56.BringToFront()
            Dim MyAudio56 As SoundPlayer
            ' elephant-de-mer.wav drops the accents but keeps the hyphens of slot 56's name.
            MyAudio56 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\elephant-de-mer.wav")
            MyAudio56.Play()
        End If
        If ChoixAleatoire = 57 Then
            Image57.Visible = True
            Image57.BringToFront()
            Dim MyAudio57 As SoundPlayer
            MyAudio57 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\faucon.wav")
            MyAudio57.Play()
        End If
        If ChoixAleatoire = 58 Then
            Image58.Visible = True
            Image58.BringToFront()
            Dim MyAudio58 As SoundPlayer
            MyAudio58 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\fauvette.wav")
            MyAudio58.Play()
        End If
        If ChoixAleatoire = 59 Then
            Image59.Visible = True
            Image59.BringToFront()
            Dim MyAudio59 As SoundPlayer
            ' flamant-rose.wav keeps the hyphen from the text in slot 59.
            MyAudio59 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\flamant-rose.wav")
            MyAudio59.Play()
        End If
        If ChoixAleatoire = 60 Then
            Image60.Visible = True
            Image60.BringToFront()
            Dim MyAudio60 As SoundPlayer
            ' goeland.wav drops the accent of the text in slot 60.
            MyAudio60 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\goeland.wav")
            MyAudio60.Play()
        End If
        If ChoixAleatoire = 61 Then
            Image61.Visible = True
            Image61.BringToFront()
            Dim MyAudio61 As SoundPlayer
            MyAudio61 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\gorille.wav")
            MyAudio61.Play()
        End If
        If ChoixAleatoire = 62 Then
            Image62.Visible = True
            Image62.BringToFront()
            Dim MyAudio62 As SoundPlayer
            ' Index 62 plays grenouille.wav, while the toad at index 5 has a file of its own.
            MyAudio62 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\grenouille.wav")
            MyAudio62.Play()
        End If
        If ChoixAleatoire = 63 Then
            Image63.Visible = True
            Image63.BringToFront()
            Dim MyAudio63 As SoundPlayer
            MyAudio63 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\grillon.wav")
            MyAudio63.Play()
        End If
        If ChoixAleatoire = 64 Then
            Image64.Visible = True
            Image64.BringToFront()
            Dim MyAudio64 As SoundPlayer
            MyAudio64 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\grive.wav")
            MyAudio64.Play()
        End If
        If ChoixAleatoire = 65 Then
            Image65.Visible = True
            Image65.BringToFront()
            Dim MyAudio65 As SoundPlayer
            MyAudio65 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\hibou.wav")
            MyAudio65.Play()
        End If
        If ChoixAleatoire = 66 Then
            Image66.Visible = True
            Image66.BringToFront()
            Dim MyAudio66 As SoundPlayer
            MyAudio66 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\hirondelle.wav")
            MyAudio66.Play()
        End If
        If ChoixAleatoire = 67 Then
            Image67.Visible = True
            Image67.BringToFront()
            Dim MyAudio67 As SoundPlayer
            ' hyene.wav drops the accent of the text in slot 67.
            MyAudio67 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\hyene.wav")
            MyAudio67.Play()
        End If
        If ChoixAleatoire = 68 Then
            Image68.Visible = True
            Image68.BringToFront()
            Dim MyAudio68 As SoundPlayer
            MyAudio68 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\indri.wav")
            MyAudio68.Play()
        End If
        If ChoixAleatoire = 69 Then
            Image69.Visible = True
            Image69.BringToFront()
            Dim MyAudio69 As SoundPlayer
            MyAudio69 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\koala.wav")
            MyAudio69.Play()
        End If
        If ChoixAleatoire = 70 Then
            Image70.Visible = True
            Image70.BringToFront()
            Dim MyAudio70 As SoundPlayer
            ' leopard.wav drops the accent of the text in slot 70.
            MyAudio70 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\leopard.wav")
            MyAudio70.Play()
        End If
        If ChoixAleatoire = 71 Then
            Image71.Visible = True
            Image71.BringToFront()
            Dim MyAudio71 As SoundPlayer
            MyAudio71 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\linotte.wav")
            MyAudio71.Play()
        End If
        ' Index 72 plays lion.wav, the same file as index 16. File names are not unique per index,
        ' so renaming or removing this file affects both entries.
        If ChoixAleatoire = 72 Then
            Image72.Visible = True
            Image72.BringToFront()
            Dim MyAudio72 As SoundPlayer
            MyAudio72 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\lion.wav")
            MyAudio72.Play()
        End If
        If ChoixAleatoire = 73 Then
            Image73.Visible = True
            Image73.BringToFront()
            Dim MyAudio73 As SoundPlayer
            MyAudio73 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\loutre.wav")
            MyAudio73.Play()
        End If
        If ChoixAleatoire = 74 Then
            Image74.Visible = True
            Image74.BringToFront()
            Dim MyAudio74 As SoundPlayer
            MyAudio74 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\manchot.wav")
            MyAudio74.Play()
        End If
        If ChoixAleatoire = 75 Then
            Image75.Visible = True
            Image75.BringToFront()
            Dim MyAudio75 As SoundPlayer
            MyAudio75 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\marmotte.wav")
            MyAudio75.Play()
        End If
        If ChoixAleatoire = 76 Then
            Image76.Visible = True
            Image76.BringToFront()
            Dim MyAudio76 As SoundPlayer
            ' mesange.wav matches slot 76's text, which is also written without an accent.
            MyAudio76 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\mesange.wav")
            MyAudio76.Play()
        End If
        If ChoixAleatoire = 77 Then
            Image77.Visible = True
            Image77.BringToFront()
            Dim MyAudio77 As SoundPlayer
            MyAudio77 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\mouche.wav")
            MyAudio77.Play()
        End If
        If ChoixAleatoire = 78 Then
            Image78.Visible = True
            Image78.BringToFront()
            Dim MyAudio78 As SoundPlayer
            MyAudio78 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\mouette.wav")
            MyAudio78.Play()
        End If
        If ChoixAleatoire = 79 Then
            Image79.Visible = True
            Image79.BringToFront()
            Dim MyAudio79 As SoundPlayer
            MyAudio79 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\moustique.wav")
            MyAudio79.Play()
        End If
        If ChoixAleatoire = 80 Then
            Image80.Visible = True
            Image80.BringToFront()
            Dim MyAudio80 As SoundPlayer
            MyAudio80 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\panda.wav")
            MyAudio80.Play()
        End If
        If ChoixAleatoire = 81 Then
            Image81.Visible = True
            Image81.BringToFront()
            Dim MyAudio81 As SoundPlayer
            MyAudio81 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\phragmite.wav")
            MyAudio81.Play()
        End If
        If ChoixAleatoire = 82 Then
            Image82.Visible = True
            Image82.BringToFront()
            Dim MyAudio82 As SoundPlayer
            MyAudio82 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\pie.wav")
            MyAudio82.Play()
        End If
        If ChoixAleatoire = 83 Then
            Image83.Visible = True
            Image83.BringToFront()
            Dim MyAudio83 As SoundPlayer
            MyAudio83 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\pinson.wav")
            MyAudio83.Play()
        End If
        If ChoixAleatoire = 84 Then
            Image84.Visible = True
            Image84.BringToFront()
            Dim MyAudio84 As SoundPlayer
            MyAudio84 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\pouillot.wav")
            MyAudio84.Play()
        End If
        If ChoixAleatoire = 85 Then
            Image85.Visible = True
            Image85.BringToFront()
            Dim MyAudio85 As SoundPlayer
            MyAudio85 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\puma.wav")
            MyAudio85.Play()
        End If
        If ChoixAleatoire = 86 Then
            Image86.Visible = True
            Image86.BringToFront()
            Dim MyAudio86 As SoundPlayer
            MyAudio86 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\rossignol.wav")
            MyAudio86.Play()
        End If
        If ChoixAleatoire = 87 Then
            Image87.Visible = True
            Image87.BringToFront()
            Dim MyAudio87 As SoundPlayer
            ' rouge-gorge.wav keeps the hyphen from the text in slot 87.
            MyAudio87 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\rouge-gorge.wav")
            MyAudio87.Play()
        End If
        If ChoixAleatoire = 88 Then
            Image88.Visible = True
            Image88.BringToFront()
            Dim MyAudio88 As SoundPlayer
            MyAudio88 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\sauterelle.wav")
            MyAudio88.Play()
        End If
        If ChoixAleatoire = 89 Then
            Image89.Visible = True
            Image89.BringToFront()
            Dim MyAudio89 As SoundPlayer
            ' serpent-sonnette.wav leaves out the "à" from the name in slot 89, so this file name
            ' is not the text's wording either.
            MyAudio89 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\serpent-sonnette.wav")
            MyAudio89.Play()
        End If
        ' Index 90 plays tigre.wav, the same file as index 8. Any change to that file is heard for
        ' both entries.
        If ChoixAleatoire = 90 Then
            Image90.Visible = True
            Image90.BringToFront()
            Dim MyAudio90 As SoundPlayer
            MyAudio90 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\tigre.wav")
            MyAudio90.Play()
        End If
        If ChoixAleatoire = 91 Then
            Image91.Visible = True
            Image91.BringToFront()
            Dim MyAudio91 As SoundPlayer
            MyAudio91 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\tortue.wav")
            MyAudio91.Play()
        End If
        If ChoixAleatoire = 92 Then
            Image92.Visible = True
            Image92.BringToFront()
            Dim MyAudio92 As SoundPlayer
            MyAudio92 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\vanneau.wav")
            MyAudio92.Play()
        End If
        If ChoixAleatoire = 93 Then
            Image93.Visible = True
            Image93.BringToFront()
            Dim MyAudio93 As SoundPlayer
            ' zebre.wav drops the accent of the text in slot 93.
            MyAudio93 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\zebre.wav")
            MyAudio93.Play()
        End If


        ' Index 94 is the top of the draw range. Unlike the other blocks, this one declares no
        ' player of its own and uses MyAudio94 from the top of the handler. It plays
        ' cheval-galot.wav, not the cheval.wav used by index 15.
        If ChoixAleatoire = 94 Then
            Image94.Visible = True
            Image94.BringToFront()
            ' MyAudio94 is assigned only here. On every other index it stays Nothing and is never
            ' read, so its declaration at the top does not affect the other blocks.
            MyAudio94 = New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\cheval-galot.wav")
            MyAudio94.Play()
        End If

    End Sub

End Class
