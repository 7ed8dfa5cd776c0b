Imports System.Media
Partial Public Class FCrisAnimaux
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form opens. It fills the sentence table, draws one number from 1 to 94,
    ''' and uses that number to pick the sentence, the picture control and the sound file. Index N
    ''' in the table, ImageN and branch N must all name the same animal.
    ''' </summary>
    Private Sub FCrisAnimaux_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BtnOperation.Visible = True
        ' num holds its default of 0 until the draw below assigns it, so every tab(num + N) in the
        ' table fill writes to index N. The fill must therefore stay above the draw: if num were
        ' drawn first, every sentence would be shifted num places and would no longer match its
        ' ImageN and sound.
        Dim num As Integer
        ' A bound of 200 gives indices 0 to 200. Only 1 to 94 are filled, so index 0 and 95 to 200
        ' stay Nothing, and the draw below never reaches them.
        Dim tab(200) As String
        ' Index 1 goes with Image1 and coq.wav in the num = 1 branch below, and each later index
        ' goes with its own ImageN and sound the same way.
        tab(num + 1) = "The cocks live in the henhouse"
        tab(num + 2) = "The hens live in the henhouse."
        tab(num + 3) = "the dogs sleep in a niche."
        tab(num + 4) = "The rabbits live in the hutch."
        tab(num + 5) = "The toads live in water."
        tab(num + 6) = "The ducks live in the henhouse."
        tab(num + 7) = "the stags are savage animals."
        tab(num + 8) = "the tigers are savage animals."
        tab(num + 9) = "the sheep live in the sheepfold."
        tab(num + 10) = "the goats live in the sheepfold."
        tab(num + 11) = "the cats sleep in their basket."
        tab(num + 12) = "the cows live in the cowshed."
        tab(num + 13) = "the foxes sleep in a den."
        tab(num + 14) = "the asses live in a stable."
        tab(num + 15) = "the horses live in the stable."
        tab(num + 16) = "the lions are savage animals."
        tab(num + 17) = "The turkeys live in the henhouse."
        tab(num + 18) = "The peacocks live in the henhouse."
        tab(num + 19) = "the elephants are savage animals."
        tab(num + 20) = "the monkeys live on the trees."
        tab(num + 21) = "the bears live more in the polar zone."
        tab(num + 22) = "the deer live in the mixed forests."
        tab(num + 23) = "the wild boars are wild pigs."
        tab(num + 24) = "the rats live in holes."
        tab(num + 25) = "the wolves are carnivores."
        tab(num + 26) = "the camels drink much."
        tab(num + 27) = "the buffaloes live in group."
        tab(num + 28) = "the hedgehogs are covered with spines."
        tab(num + 29) = "the pigeons like much the cities."
        tab(num + 30) = "the sparrows sleep in a nest."
        tab(num + 31) = "the blackbirds sleep in a nest."
        tab(num + 32) = "the whales are watery."
        tab(num + 33) = "the crow are very black birds."
        tab(num + 34) = "the squirrels sleep in the holes of the."
        tab(num + 35) = "the giraffes are very tall."
        tab(num + 36) = "the snake kill with their venom."
        tab(num + 37) = "the rhinoceros are robust."
        tab(num + 38) = "the bees produce honey."
        tab(num + 39) = "the panthers are good hunters."
        tab(num + 40) = "the crocodiles live in water."
        tab(num + 41) = "The goose live in the henhouse."
        ' Entries 41 and 42 have the same sentence. They differ only in picture (Image41 or
        ' Image42) and sound (oie.wav or oies2.wav).
        tab(num + 42) = "The goose live in the henhouse."
        tab(num + 43) = "alligators. Crocodile of America."
        tab(num + 44) = "larks. Bird of the order of the sparrow."
        tab(num + 45) = "the baboon. Monkey of the cynocephalus kind."
        tab(num + 46) = "the blaireau."
        tab(num + 47) = "the bat."
        tab(num + 48) = "chimpanzees. Monkey anthropoïde of Africa."
        tab(num + 49) = "the owl. Night bird raptor."
        tab(num + 50) = "the cicada."
        tab(num + 51) = "the stork. Bird migrating wader."
        tab(num + 52) = "the cuckoo. Bird which deposits its eggs in the nest of the others."
        tab(num + 53) = "the coyote. Carnivorous mammal of America."
        tab(num + 54) = "devil-of-tasmanie"
        tab(num + 55) = "the dromedary. Camel with a bump."
        tab(num + 56) = "elephant-of-sea."
        tab(num + 57) = "the falcon. Bird of prey which one formerly drew up for hunting."
        ' Entries 58 and 84 both begin with "the warbler", but branch 58 plays fauvette.wav and
        ' branch 84 plays pouillot.wav, and each shows its own picture.
        tab(num + 58) = "the warbler. Insectivorous bird."
        tab(num + 59) = "It flamingo-pink. Bird of big size."
        tab(num + 60) = "the seagull."
        tab(num + 61) = "the gorilla. Large monkey anthropoïde of Africa."
        tab(num + 62) = "the frog. Amphibian whose developed posterior legs enable him to jump and to swim."
        tab(num + 63) = "the cricket. Black jumping insect."
        tab(num + 64) = "the grive one. Bird of the blackbird kind."
        ' Entries 49 and 65 both begin with "the owl". Their wording differs, and branch 49 plays
        ' chouette.wav while branch 65 plays hibou.wav.
        tab(num + 65) = "the owl. Night bird of prey."
        tab(num + 66) = "the swallow. Bird migrating sparrow with black back and white belly."
        tab(num + 67) = "hyene. Carnivorous mammal which nourishes remainders of animals killed by the large deer."
        tab(num + 68) = "the indri. Lemur of Madagascar, which lives in the trees and nourishes plants."
        tab(num + 69) = "the koala. Marsupial which lives in Australia."
        tab(num + 70) = "the leopard. Panther of Africa."
        tab(num + 71) = "the linnet. Bird sparrow."
        tab(num + 72) = "the lion. Carnivorous mammal of the family of félidés. Still called king of the animals."
        tab(num + 73) = "the otter. Watery carnivorous mammal."
        tab(num + 74) = "the penguin. Bird palmipède whose stubs of wings act as fins."
        tab(num + 75) = "the marmot. Rodent mammal which remains deadened during the winter."
        tab(num + 76) = "the titmouse. Small bird sparrow"
        tab(num + 77) = "the fly. Insect of the order of the dipterous ones which is always present where it is dirty. To avoid the flies, dirtiness should be avoided."
        tab(num + 78) = "the gull."
        tab(num + 79) = "the mosquito. Insect of the order of the dipterous ones. Some among them transmit paludism. It is advised to sleep in an impregnated mosquito net and to avoid the water puddle pools close to the house as well as dirtines."
        tab(num + 80) = "the panda. Arboricole mammal of Tibet and China."
        tab(num + 81) = "the reed. Sedge warbler or warbler of the snap rings. Insectivorous bird sparrow of fawn-coloured color."
        tab(num + 82) = "the magpie. Bird sparrow with black and white plumage."
        tab(num + 83) = "the finch. Small bird sparrow with the blue and black plumage and the red throat."
        tab(num + 84) = "the warbler. Bird which resembles the warbler, of greenish color gray and with the yellow belly."
        tab(num + 85) = "the puma. Carnivorous mammal of America."
        tab(num + 86) = "the nightingale."
        tab(num + 87) = "the robin. Bird sparrow with red throat."
        tab(num + 88) = "the grasshopper. Jumping insect which often attacks itself groups some in plantations to destroy the cultures."
        tab(num + 89) = "the rattlesnake still appellé crotale. Generally, It has a tail which vibrates when it moves or when it is on the defensive. "
        tab(num + 90) = "the tiger. Large carnivorous mammal of Asia, with the orange and striped yellow peeling of black."
        tab(num + 91) = "the tortoise. Kind of reptiles whose body is locked up in an osseous carapace. It is characterized by its slowness."
        tab(num + 92) = "the plover. Bird wader of Europe."
        tab(num + 93) = "the zebra. Mammal of Africa whose dress blanchâtre is striped black bands or chestnut."
        ' Entry 94 is the highest index the draw can reach. To add an animal, add tab(95), an
        ' Image95 control and a num = 95 branch, and raise the 94 in the draw to 95. The array
        ' already has room up to index 200.
        tab(num + 94) = "the horse lives in the stable."


        ' Seeds Rnd from the system timer, so each opening of the form usually draws a different
        ' animal. Without it, Rnd would give the same sequence each time the program starts.
        Randomize()
        ' Rnd returns a value from 0 up to but not including 1. 94 * Rnd() therefore lies in [0,
        ' 94), Int cuts it to 0 to 93, and + 1 gives 1 to 94. For example, Rnd = 0.5 gives 47 + 1
        ' = 48, and Rnd = 0.999 gives 93 + 1 = 94. Each of the 94 animals has the same chance.
        num = CInt(Int(94 * Rnd()) + 1)
        ' Enonce is made visible here and gets its sentence a few steps below, before any picture
        ' branch runs.
        Enonce.Visible = True
        ' The timer starts as soon as the animal is chosen, before the picture and sound are set
        ' up below.
        Timer1.Start()
        BtnOperation.Visible = True
        ' Uses the same num as the branches below, so the sentence always matches the picture and
        ' sound shown.
        Enonce.Text = tab(num)
        ' The branch conditions do not overlap and num is always 1 to 94, so exactly one branch
        ' runs. The other ImageN controls are not touched here.
        If num = 1 Then
            ' Only the chosen picture is made visible. This handler never sets any Visible to
            ' False, so every other ImageN keeps whatever visibility it already had.
            Image1.Visible = True
            ' BringToFront raises the chosen picture to the top of the z-order, so it is drawn
            ' over any other picture control that overlaps it.
            Image1.BringToFront()
            ' Each sound is read from a fixed absolute path. The file must exist there on the
            ' machine running the form; the program does not look for it in any other folder.
            Dim song1 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\coq.wav")
            ' Play returns without waiting for the sound to finish, so the form keeps loading
            ' while the cry plays. If the file is missing or is not a valid wave file, Play throws
            ' and the rest of this handler does not run. The picture and text are already set by
            ' then, so they stay shown.
            song1.Play()
        End If
        ' Every branch repeats the three steps of branch 1 (show the picture, raise it, play its
        ' sound), and the N in ImageN and songN equals the num it tests.
        If num = 2 Then
            Image2.Visible = True
            Image2.BringToFront()
            ' Each branch declares its own SoundPlayer inside its If block, so the songN variables
            ' are scoped separately and their names never clash.
            Dim song2 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\poule.wav")
            song2.Play()
        End If
        If num = 3 Then
            Image3.Visible = True
            Image3.BringToFront()
            ' Creating a SoundPlayer with a path only records that path. The file is read when
            ' Play is called, so a missing or unreadable file raises its error from Play, not from
            ' New.
            Dim song3 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chien.wav")
            song3.Play()
        End If
        If num = 4 Then
            Image4.Visible = True
            Image4.BringToFront()
            Dim song4 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\lapin.wav")
            song4.Play()
        End If
        If num = 5 Then
            Image5.Visible = True
            Image5.BringToFront()
            Dim song5 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\crapaud.wav")
            song5.Play()
        End If
        If num = 6 Then
            Image6.Visible = True
            Image6.BringToFront()
            Dim song6 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\canard.wav")
            song6.Play()
        End If
        If num = 7 Then
            Image7.Visible = True
            Image7.BringToFront()
            Dim song7 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\cerf.wav")
            song7.Play()
        End If
        If num = 8 Then
            Image8.Visible = True
            Image8.BringToFront()
            ' Entries 8 and 90 both play tigre.wav. Changing the tiger cry means editing both
            ' branches, or only one of them if the two animals should sound different.
            Dim song8 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\tigre.wav")
            song8.Play()
        End If
        If num = 9 Then
            Image9.Visible = True
            Image9.BringToFront()
            Dim song9 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\mouton.wav")
            song9.Play()
        End If
        If num = 10 Then
            Image10.Visible = True
            Image10.BringToFront()
            Dim song10 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chevre.wav")
            song10.Play()
        End If
        If num = 11 Then
            Image11.Visible = True
            Image11.BringToFront()
            Dim song11 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chat.wav")
            song11.Play()
        End If
        If num = 12 Then
            Image12.Visible = True
            Image12.BringToFront()
            Dim song12 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\vache.wav")
            song12.Play()
        End If
        If num = 13 Then
            Image13.Visible = True
            Image13.BringToFront()
            Dim song13 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\renard.wav")
            song13.Play()
        End If
        If num = 14 Then
            Image14.Visible = True
            Image14.BringToFront()
            Dim song14 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\ane.wav")
            song14.Play()
        End If
        If num = 15 Then
            Image15.Visible = True
            Image15.BringToFront()
            Dim song15 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\cheval.wav")
            song15.Play()
        End If
        If num = 16 Then
            Image16.Visible = True
            Image16.BringToFront()
            ' Entries 16 and 72 both play lion.wav. As with tigre.wav, each branch has its own
            ' path and each must be edited separately.
            Dim song16 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\lion.wav")
            song16.Play()
        End If
        If num = 17 Then
            Image17.Visible = True
            Image17.BringToFront()
            Dim song17 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\dindon.wav")
            song17.Play()
        End If
        If num = 18 Then
            Image18.Visible = True
            Image18.BringToFront()
            Dim song18 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\paon.wav")
            song18.Play()
        End If
        If num = 19 Then
            Image19.Visible = True
            Image19.BringToFront()
            Dim song19 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\elephant.wav")
            song19.Play()
        End If
        If num = 20 Then
            Image20.Visible = True
            Image20.BringToFront()
            Dim song20 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\singe.wav")
            song20.Play()
        End If
        If num = 21 Then
            Image21.Visible = True
            Image21.BringToFront()
            Dim song21 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\ours.wav")
            song21.Play()
        End If
        If num = 22 Then
            Image22.Visible = True
            Image22.BringToFront()
            Dim song22 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\daim.wav")
            song22.Play()
        End If
        If num = 23 Then
            Image23.Visible = True
            Image23.BringToFront()
            Dim song23 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\sanglier.wav")
            song23.Play()
        End If
        If num = 24 Then
            Image24.Visible = True
            Image24.BringToFront()
            Dim song24 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\rat.wav")
            song24.Play()
        End If
        If num = 25 Then
            Image25.Visible = True
            Image25.BringToFront()
            Dim song25 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\loup.wav")
            song25.Play()
        End If
        If num = 26 Then
            Image26.Visible = True
            Image26.BringToFront()
            Dim song26 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chameau.wav")
            song26.Play()
        End If
        If num = 27 Then
            Image27.Visible = True
            Image27.BringToFront()
            Dim song27 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\buffle.wav")
            song27.Play()
        End If
        If num = 28 Then
            Image28.Visible = True
            Image28.BringToFront()
            Dim song28 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\herisson.wav")
            song28.Play()
        End If
        If num = 29 Then
            Image29.Visible = True
            Image29.BringToFront()
            Dim song29 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\pigeon.wav")
            song29.Play()
        End If
        If num = 30 Then
            Image30.Visible = True
            Image30.BringToFront()
            Dim song30 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\moineau.wav")
            song30.Play()
        End If
        If num = 31 Then
            Image31.Visible = True
            Image31.BringToFront()
            Dim song31 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\merle.wav")
            song31.Play()
        End If
        If num = 32 Then
            Image32.Visible = True
            Image32.BringToFront()
            Dim song32 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\baleine.wav")
            song32.Play()
        End If
        If num = 33 Then
            Image33.Visible = True
            Image33.BringToFront()
            Dim song33 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\corbeau.wav")
            song33.Play()
        End If
        If num = 34 Then
            Image34.Visible = True
            Image34.BringToFront()
            Dim song34 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\ecureuil.wav")
            song34.Play()
        End If
        If num = 35 Then
            Image35.Visible = True
            Image35.BringToFront()
            Dim song35 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\girafe.wav")
            song35.Play()
        End If
        If num = 36 Then
            Image36.Visible = True
            Image36.BringToFront()
            Dim song36 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\serpent.wav")
            song36.Play()
        End If
        If num = 37 Then
            Image37.Visible = True
            Image37.BringToFront()
            Dim song37 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\rhinoceros.wav")
            song37.Play()
        End If
        If num = 38 Then
            Image38.Visible = True
            Image38.BringToFront()
            Dim song38 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\abeille.wav")
            song38.Play()
        End If
        If num = 39 Then
            Image39.Visible = True
            Image39.BringToFront()
            Dim song39 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\panthere.wav")
            song39.Play()
        End If
        If num = 40 Then
            Image40.Visible = True
            Image40.BringToFront()
            Dim song40 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\crocodile.wav")
            song40.Play()
        End If
        If num = 41 Then
            Image41.Visible = True
            Image41.BringToFront()
            Dim song41 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\oie.wav")
            song41.Play()
        End If
        If num = 42 Then
            Image42.Visible = True
            Image42.BringToFront()
            ' This file name differs from the one in branch 41, even though the sentence for 41
            ' and 42 is the same.
            Dim song42 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\oies2.wav")
            song42.Play()
        End If
        If num = 43 Then
            Image43.Visible = True
            Image43.BringToFront()
            Dim song43 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\alligator.wav")
            song43.Play()
        End If
        If num = 44 Then
            Image44.Visible = True
            Image44.BringToFront()
            Dim song44 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\alouette.wav")
            song44.Play()
        End If
        If num = 45 Then
            Image45.Visible = True
            Image45.BringToFront()
            Dim song45 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\babouin.wav")
            song45.Play()
        End If
        If num = 46 Then
            Image46.Visible = True
            Image46.BringToFront()
            Dim song46 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\blaireau.wav")
            song46.Play()
        End If
        If num = 47 Then
            Image47.Visible = True
            Image47.BringToFront()
            Dim song47 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chauve-souris.wav")
            song47.Play()
        End If
        If num = 48 Then
            Image48.Visible = True
            Image48.BringToFront()
            Dim song48 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chimpanze.wav")
            song48.Play()
        End If
        If num = 49 Then
            Image49.Visible = True
            Image49.BringToFront()
            Dim song49 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chouette.wav")
            song49.Play()
        End If
        If num = 50 Then
            Image50.Visible = True
            Image50.BringToFront()
            Dim song50 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\cigale.wav")
            song50.Play()
        End If
        If num = 51 Then
            Image51.Visible = True
            Image51.BringToFront()
            Dim song51 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\cigogne.wav")
            song51.Play()
        End If
        If num = 52 Then
            Image52.Visible = True
            Image52.BringToFront()
            Dim song52 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\coucou.wav")
            song52.Play()
        End If
        If num = 53 Then
            Image53.Visible = True
            Image53.BringToFront()
            Dim song53 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\coyote.wav")
            song53.Play()
        End If
        If num = 54 Then
            Image54.Visible = True
            Image54.BringToFront()
            ' Hyphenated file names are used as written. The path must match the file name on disk
            ' exactly.
            Dim song54 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\diable-de-tasmanie.wav")
            song54.Play()
        End If
        If num = 55 Then
            Image55.Visible = True
            Image55.BringToFront()
            Dim song55 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\dromadaire.wav")
            song55.Play()
        End If
        If num = 56 Then
            Image56.Visible = True
            Image56.BringToFront()
            Dim song56 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\elephant-de-mer.wav")
            song56.Play()
        End If
        If num = 57 Then
            Image57.Visible = True
            Image57.BringToFront()
            Dim song57 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\faucon.wav")
            song57.Play()
        End If
        If num = 58 Then
            Image58.Visible = True
            Image58.BringToFront()
            ' fauvette.wav belongs to entry 58. Entry 84, whose sentence also begins "the
            ' warbler", plays pouillot.wav instead, so the two sounds are edited separately.
            Dim song58 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\fauvette.wav")
            song58.Play()
        End If
        If num = 59 Then
            Image59.Visible = True
            Image59.BringToFront()
            Dim song59 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\flamant-rose.wav")
            song59.Play()
        End If
        If num = 60 Then
            Image60.Visible = True
            Image60.BringToFront()
            Dim song60 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\goeland.wav")
            song60.Play()
        End If
        If num = 61 Then
            Image61.Visible = True
            Image61.BringToFront()
            Dim song61 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\gorille.wav")
            song61.Play()
        End If
        If num = 62 Then
            Image62.Visible = True
            Image62.BringToFront()
            Dim song62 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\grenouille.wav")
            song62.Play()
        End If
        If num = 63 Then
            Image63.Visible = True
            Image63.BringToFront()
            Dim song63 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\grillon.wav")
            song63.Play()
        End If
        If num = 64 Then
            Image64.Visible = True
            Image64.BringToFront()
            Dim song64 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\grive.wav")
            song64.Play()
        End If
        If num = 65 Then
            Image65.Visible = True
            Image65.BringToFront()
            ' Entry 65 plays hibou.wav, while entry 49, also described as an owl, plays
            ' chouette.wav.
            Dim song65 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\hibou.wav")
            song65.Play()
        End If
        If num = 66 Then
            Image66.Visible = True
            Image66.BringToFront()
            Dim song66 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\hirondelle.wav")
            song66.Play()
        End If
        If num = 67 Then
            Image67.Visible = True
            Image67.BringToFront()
            Dim song67 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\hyene.wav")
            song67.Play()
        End If
        If num = 68 Then
            Image68.Visible = True
            Image68.BringToFront()
            Dim song68 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\indri.wav")
            song68.Play()
        End If
        If num = 69 Then
            Image69.Visible = True
            Image69.BringToFront()
            Dim song69 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\koala.wav")
            song69.Play()
        End If
        If num = 70 Then
            Image70.Visible = True
            Image70.BringToFront()
            Dim song70 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\leopard.wav")
            song70.Play()
        End If
        If num = 71 Then
            Image71.Visible = True
            Image71.BringToFront()
            Dim song71 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\linotte.wav")
            song71.Play()
        End If
        If num = 72 Then
            Image72.Visible = True
            Image72.BringToFront()
            Dim song72 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\lion.wav")
            song72.Play()
        End If
        If num = 73 Then
            Image73.Visible = True
            Image73.BringToFront()
            Dim song73 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\loutre.wav")
            song73.Play()
        End If
        If num = 74 Then
            Image74.Visible = True
            Image74.BringToFront()
            Dim song74 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\manchot.wav")
            song74.Play()
        End If
        If num = 75 Then
            Image75.Visible = True
            Image75.BringToFront()
            Dim song75 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\marmotte.wav")
            song75.Play()
        End If
        If num = 76 Then
            Image76.Visible = True
            Image76.BringToFront()
            Dim song76 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\mesange.wav")
            song76.Play()
        End If
        If num = 77 Then
            Image77.Visible = True
            Image77.BringToFront()
            Dim song77 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\mouche.wav")
            song77.Play()
        End If
        If num = 78 Then
            Image78.Visible = True
            Image78.BringToFront()
            Dim song78 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\mouette.wav")
            song78.Play()
        End If
        If num = 79 Then
            Image79.Visible = True
            Image79.BringToFront()
            Dim song79 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\moustique.wav")
            song79.Play()
        End If
        If num = 80 Then
            Image80.Visible = True
            Image80.BringToFront()
            Dim song80 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\panda.wav")
            song80.Play()
        End If
        If num = 81 Then
            Image81.Visible = True
            Image81.BringToFront()
            Dim song81 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\phragmite.wav")
            song81.Play()
        End If
        If num = 82 Then
            Image82.Visible = True
            Image82.BringToFront()
            Dim song82 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\pie.wav")
            song82.Play()
        End If
        If num = 83 Then
            Image83.Visible = True
            Image83.BringToFront()
            Dim song83 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\pinson.wav")
            song83.Play()
        End If
        If num = 84 Then
            Image84.Visible = True
            Image84.BringToFront()
            Dim song84 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\pouillot.wav")
            song84.Play()
        End If
        If num = 85 Then
            Image85.Visible = True
            Image85.BringToFront()
            Dim song85 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\puma.wav")
            song85.Play()
        End If
        If num = 86 Then
            Image86.Visible = True
            Image86.BringToFront()
            Dim song86 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\rossignol.wav")
            song86.Play()
        End If
        If num = 87 Then
            Image87.Visible = True
            Image87.BringToFront()
            Dim song87 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\rouge-gorge.wav")
            song87.Play()
        End If
        If num = 88 Then
            Image88.Visible = True
            Image88.BringToFront()
            Dim song88 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\sauterelle.wav")
            song88.Play()
        End If
        If num = 89 Then
            Image89.Visible = True
            Image89.BringToFront()
            Dim song89 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\serpent-sonnette.wav")
            song89.Play()
        End If
        If num = 90 Then
            Image90.Visible = True
            Image90.BringToFront()
            Dim song90 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\tigre.wav")
            song90.Play()
        End If
        If num = 91 Then
            Image91.Visible = True
            Image91.BringToFront()
            Dim song91 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\tortue.wav")
            song91.Play()
        End If
        If num = 92 Then
            Image92.Visible = True
            Image92.BringToFront()
            Dim song92 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\vanneau.wav")
            song92.Play()
        End If
        If num = 93 Then
            Image93.Visible = True
            Image93.BringToFront()
            Dim song93 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\zebre.wav")
            song93.Play()
        End If
        ' num equals 94 only when Int(94 * Rnd()) returns 93, the top of its range, so this is the
        ' last branch that can run.
        If num = 94 Then
            Image94.Visible = True
            Image94.BringToFront()
            ' Entries 15 and 94 both describe the horse living in the stable, but branch 15 plays
            ' cheval.wav and this branch plays cheval-galot.wav, each with its own picture.
            Dim song94 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\cheval-galot.wav")
            song94.Play()
        End If
    End Sub
End Class
