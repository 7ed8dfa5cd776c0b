Imports System.Media


Partial Public Class FCrisAnimaux
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Click handler for BtnOperation. It draws one animal at random and shows its sentence and
    ''' picture, then plays its cry. Each click draws independently of the last one, so the same
    ''' animal can come up twice in a row.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        ' A keeps its default of 0 until the draw below. It serves first as a zero offset while
        ' the table is filled, and then as the number of the drawn animal.
        Dim A As Integer


        ' Slots 0 to 200 exist, but only 1 to 94 are filled. Slot 0 and slots 95 to 200 stay
        ' Nothing. The table is local, so it is rebuilt on every click.
        Dim Enonces(200) As String

        ' A is still 0 at this point, so A + n is just n and the sentences land in slots 1 to 94.
        ' Giving A any value before this block would shift every sentence away from its picture
        ' and sound.
        Enonces(A + 1) = "The cocks live in the henhouse"
        ' Each index is written out explicitly, so reordering these lines changes nothing.
        ' Changing an index number does matter: slot 2 is only read when the draw gives 2, and
        ' then Image2 and the poule.wav branch must show that same animal.
        Enonces(A + 2) = "The hens live in the henhouse."
        Enonces(A + 3) = "the dogs sleep in a niche."
        Enonces(A + 4) = "The rabbits live in the hutch."
        Enonces(A + 5) = "The toads live in water."
        ' Slots 1, 2, 6, 17, 18, 41 and 42 all say the animals live in the henhouse, so the
        ' sentence alone barely tells these draws apart. The picture and the sound of the matching
        ' branch carry the difference.
        Enonces(A + 6) = "The ducks live in the henhouse."
        ' Slots 7, 8, 16 and 19 share the wording "are savage animals" and differ only in the
        ' animal named.
        Enonces(A + 7) = "the stags are savage animals."
        Enonces(A + 8) = "the tigers are savage animals."
        Enonces(A + 9) = "the sheep live in the sheepfold."
        Enonces(A + 10) = "the goats live in the sheepfold."
        Enonces(A + 11) = "the cats sleep in their basket."
        Enonces(A + 12) = "the cows live in the cowshed."
        Enonces(A + 13) = "the foxes sleep in a den."
        Enonces(A + 14) = "the asses live in a stable."
        ' Slot 15 and slot 94 both speak of horses in the stable. Branch 15 plays cheval.wav and
        ' branch 94 plays cheval-galot.wav, so the two draws read almost the same but sound
        ' different.
        Enonces(A + 15) = "the horses live in the stable."
        Enonces(A + 16) = "the lions are savage animals."
        Enonces(A + 17) = "The turkeys live in the henhouse."
        Enonces(A + 18) = "The peacocks live in the henhouse."
        Enonces(A + 19) = "the elephants are savage animals."
        Enonces(A + 20) = "the monkeys live on the trees."
        Enonces(A + 21) = "the bears live more in the polar zone."
        Enonces(A + 22) = "the deer live in the mixed forests."
        Enonces(A + 23) = "the wild boars are wild pigs."
        Enonces(A + 24) = "the rats live in holes."
        Enonces(A + 25) = "the wolves are carnivores."
        Enonces(A + 26) = "the camels drink much."
        Enonces(A + 27) = "the buffaloes live in group."
        Enonces(A + 28) = "the hedgehogs are covered with spines."
        Enonces(A + 29) = "the pigeons like much the cities."
        ' Slots 30 and 31 both end with "sleep in a nest", and slots 5 and 40 both say "live in
        ' water". Only the image and sound branches with the same numbers set these pairs apart.
        Enonces(A + 30) = "the sparrows sleep in a nest."
        Enonces(A + 31) = "the blackbirds sleep in a nest."
        Enonces(A + 32) = "the whales are watery."
        Enonces(A + 33) = "the crow are very black birds."
        Enonces(A + 34) = "the squirrels sleep in the holes of the."
        Enonces(A + 35) = "the giraffes are very tall."
        Enonces(A + 36) = "the snake kill with their venom."
        Enonces(A + 37) = "the rhinoceros are robust."
        Enonces(A + 38) = "the bees produce honey."
        Enonces(A + 39) = "the panthers are good hunters."
        Enonces(A + 40) = "the crocodiles live in water."
        Enonces(A + 41) = "The goose live in the henhouse."
        Enonces(A + 42) = "The goose live in the henhouse."
        ' From slot 43 onward, most sentences take another shape: a name, a period, then a short
        ' definition. Slots 46, 47, 50, 54, 56, 60, 61, 78, 86, 90 and 93 hold only the name.
        Enonces(A + 43) = "alligators. Crocodile of America."
        Enonces(A + 44) = "larks. Bird of the order of the sparrow."
        Enonces(A + 45) = "the baboon. Monkey of the cynocephalus kind."
        Enonces(A + 46) = "the blaireau."
        Enonces(A + 47) = "the bat."
        Enonces(A + 48) = "chimpanzees. Monkey anthropoïde of Africa."
        ' Slots 49 and 65 both begin with "the owl", but branch 49 plays chouette.wav and branch
        ' 65 plays hibou.wav, each with its own picture control.
        Enonces(A + 49) = "the owl. Night bird raptor."
        Enonces(A + 50) = "the cicada."
        Enonces(A + 51) = "the stork. Bird migrating wader."
        Enonces(A + 52) = "the cuckoo. Bird which deposits its eggs in the nest of the others."
        Enonces(A + 53) = "the coyote. Carnivorous mammal of America."
        Enonces(A + 54) = "devil-of-tasmanie"
        Enonces(A + 55) = "the dromedary. Camel with a bump."
        Enonces(A + 56) = "elephant-of-sea."
        Enonces(A + 57) = "the falcon. Bird of prey which one formerly drew up for hunting."
        ' Slots 58 and 84 both begin with "the warbler", yet branch 58 plays fauvette.wav and
        ' branch 84 plays pouillot.wav.
        Enonces(A + 58) = "the warbler. Insectivorous bird."
        Enonces(A + 59) = "It flamingo-pink. Bird of big size."
        ' Slot 60 reads "the seagull." and slot 78 reads "the gull.". They map to goeland.wav and
        ' mouette.wav respectively.
        Enonces(A + 60) = "the seagull."
        Enonces(A + 61) = "the gorilla."
        Enonces(A + 62) = "the frog. Amphibian whose developed posterior legs enable him to jump and to swim."
        Enonces(A + 63) = "the cricket. Black jumping insect."
        Enonces(A + 64) = "the grive one. Bird of the blackbird kind."
        Enonces(A + 65) = "the owl. Night bird of prey."
        Enonces(A + 66) = "the swallow. Bird migrating sparrow with black back and white belly."
        Enonces(A + 67) = "hyene. Carnivorous mammal which nourishes remainders of animals killed by the large deer."
        Enonces(A + 68) = "the indri. Lemur of Madagascar, which lives in the trees and nourishes plants."
        Enonces(A + 69) = "the koala. Marsupial which lives in Australia."
        Enonces(A + 70) = "the leopard. Panther of Africa."
        Enonces(A + 71) = "the linnet. Bird sparrow."
        ' Slot 72 is the long lion description, while slot 16 holds the short "savage animals"
        ' sentence. The two draws show different text and share one sound.
        Enonces(A + 72) = "the lion. Carnivorous mammal of the family of félidés. Still called king of the animals."
        Enonces(A + 73) = "the otter. Watery carnivorous mammal."
        Enonces(A + 74) = "the penguin. Bird palmipède whose stubs of wings act as fins."
        Enonces(A + 75) = "the marmot. Rodent mammal which remains deadened during the winter."
        Enonces(A + 76) = "the titmouse. Small bird sparrow"
        ' Slots 77 and 79 hold the longest sentences here. How they wrap or clip depends on the
        ' size and AutoSize settings of Enonce, which this method never changes.
        Enonces(A + 77) = "the fly. Insect of the order of the dipterous ones which is always present where it is dirty. To avoid the flies, dirtiness should be avoided."
        Enonces(A + 78) = "the gull."
        Enonces(A + 79) = "the mosquito. Insect of the order of the dipterous ones. Some among them transmit paludism. It is advised to sleep in an impregnated mosquito net and to avoid the water puddle pools close to the house as well as dirtines."
        Enonces(A + 80) = "the panda. Arboricole mammal of Tibet and China."
        Enonces(A + 81) = "the reed. Sedge warbler or warbler of the snap rings. Insectivorous bird sparrow of fawn-coloured color."
        Enonces(A + 82) = "the magpie. Bird sparrow with black and white plumage."
        Enonces(A + 83) = "the finch. Small bird sparrow with the blue and black plumage and the red throat."
        Enonces(A + 84) = "the warbler. Bird which resembles the warbler, of greenish color gray and with the yellow belly."
        Enonces(A + 85) = "the puma. Carnivorous mammal of America."
        Enonces(A + 86) = "the nightingale."
        Enonces(A + 87) = "the robin. Bird sparrow with red throat."
        Enonces(A + 88) = "the grasshopper. Jumping insect which often attacks itself groups some in plantations to destroy the cultures."
        ' The trailing space at the end of this string is copied into Enonce.Text unchanged.
        Enonces(A + 89) = "the rattlesnake. Generally, It has a tail which vibrates when it moves or when it is on the defensive. "
        ' Slot 90 is name only, so for this draw the picture and the sound give all the
        ' information beyond the word itself.
        Enonces(A + 90) = "the tiger."
        Enonces(A + 91) = "the tortoise. Kind of reptiles whose body is locked up in an osseous carapace. It is characterized by its slowness."
        Enonces(A + 92) = "the plover. Bird wader of Europe."
        Enonces(A + 93) = "the zebra."
        ' Slot 94 is the last one filled and the highest value the draw can produce. An animal
        ' added at slot 95 needs the 94 in the draw raised to 95, and it still fits under the
        ' array bound of 200.
        Enonces(A + 94) = "the horse lives in the stable."

        ' Randomize with no argument seeds Rnd from the system timer, so each start of the program
        ' gives a different sequence. Without it, Rnd repeats the same sequence on every run.
        ' Calling it on each click reseeds every time.
        Randomize()
        ' Rnd returns a value from 0 up to but not including 1, so 94 * Rnd() lies in [0, 94). Int
        ' truncates that to 0..93, and the +1 shifts it to 1..94, which are exactly the filled
        ' slots of Enonces. For example, Rnd 0.5 gives Int(47) + 1 = 48, and Rnd 0.999 gives
        ' Int(93.906) + 1 = 94. The "+ 0" changes nothing. The 94 has to grow with every animal
        ' added, or the new entry can never be drawn.
        A = Int((94 * Rnd()) + 0) + 1
        ' Enonce is made visible on every click, even when it is already visible. Its Text is
        ' assigned a few statements later. The label is repainted only after this handler returns,
        ' so no empty label appears in between.
        Enonce.Visible = True
        ' Timer1 is started on every click, whether or not an earlier click already started it,
        ' and this method never stops it.
        Timer1.Start()
        ' The button stays visible after the draw, so another click can draw again.
        BtnOperation.Visible = True
        ' This has to come after the draw. With A still 0, Enonces(A) would read slot 0, which is
        ' Nothing.
        Enonce.Text = Enonces(A)

        ' Only one of these single-line If statements can match, because A holds a single value in
        ' 1..94. Slot n of Enonces, control Image n and the sound in branch n must all describe
        ' the same animal. Adding an animal therefore takes a sentence, an image control and a
        ' branch, all with the same number. Pictures shown by earlier clicks are not hidden here,
        ' so BringToFront is what puts the current picture above them. The variable SPn is scoped
        ' to its own If statement. Play loads the wave file and returns without waiting for it to
        ' finish, so the handler ends at once. If the file is missing or is not a valid wave, Play
        ' throws, and this handler has no Try block around it.
        If A = 1 Then Image1.Visible = True : Image1.BringToFront() : Dim SP1 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\coq.wav") : SP1.Play()
        ' None of these branches can match a value outside 1..94, but that only arises if the draw
        ' formula changes. With a multiplier between 95 and 200, some draws would show Nothing
        ' with no picture or sound. Above 200, Enonces(A) would throw before reaching any branch.
        If A = 2 Then Image2.Visible = True : Image2.BringToFront() : Dim SP2 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\poule.wav") : SP2.Play()
        ' Each branch is its own If statement rather than part of an ElseIf chain, so all 94
        ' comparisons run on every click, even after the matching one has already shown its
        ' picture and started its sound.
        If A = 3 Then Image3.Visible = True : Image3.BringToFront() : Dim SP3 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chien.wav") : SP3.Play()
        ' In a single-line If, every colon-separated statement after Then belongs to the
        ' condition. When A differs, the picture and the sound of that branch are skipped
        ' together, and the SPn declaration is never reached.
        If A = 4 Then Image4.Visible = True : Image4.BringToFront() : Dim SP4 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\lapin.wav") : SP4.Play()
        ' Within a branch, the picture is made visible and raised before the SoundPlayer is built.
        ' If the wave file is missing, Play throws after Image5 is already visible and in front,
        ' so the picture stays shown while the sound does not play.
        If A = 5 Then Image5.Visible = True : Image5.BringToFront() : Dim SP5 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\crapaud.wav") : SP5.Play()
        ' A new SoundPlayer is built from the path string on every draw, and nothing keeps it once
        ' its If statement ends. Drawing the same animal twice therefore loads its file twice.
        If A = 6 Then Image6.Visible = True : Image6.BringToFront() : Dim SP6 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\canard.wav") : SP6.Play()
        If A = 7 Then Image7.Visible = True : Image7.BringToFront() : Dim SP7 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\cerf.wav") : SP7.Play()
        ' tigre.wav is also the sound for entry 90, so replacing this file changes both entries.
        If A = 8 Then Image8.Visible = True : Image8.BringToFront() : Dim SP8 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\tigre.wav") : SP8.Play()
        ' Every branch names its file with a full path into the same fixed folder. Moving or
        ' renaming that folder means editing all 94 path strings, because no shared variable holds
        ' the folder.
        If A = 9 Then Image9.Visible = True : Image9.BringToFront() : Dim SP9 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\mouton.wav") : SP9.Play()
        If A = 10 Then Image10.Visible = True : Image10.BringToFront() : Dim SP10 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chevre.wav") : SP10.Play()
        If A = 11 Then Image11.Visible = True : Image11.BringToFront() : Dim SP11 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chat.wav") : SP11.Play()
        If A = 12 Then Image12.Visible = True : Image12.BringToFront() : Dim SP12 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\vache.wav") : SP12.Play()
        If A = 13 Then Image13.Visible = True : Image13.BringToFront() : Dim SP13 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\renard.wav") : SP13.Play()
        If A = 14 Then Image14.Visible = True : Image14.BringToFront() : Dim SP14 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\ane.wav") : SP14.Play()
        If A = 15 Then Image15.Visible = True : Image15.BringToFront() : Dim SP15 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\cheval.wav") : SP15.Play()
        ' lion.wav is also the sound for entry 72, so replacing this file changes both entries.
        If A = 16 Then Image16.Visible = True : Image16.BringToFront() : Dim SP16 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\lion.wav") : SP16.Play()
        If A = 17 Then Image17.Visible = True : Image17.BringToFront() : Dim SP17 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\dindon.wav") : SP17.Play()
        If A = 18 Then Image18.Visible = True : Image18.BringToFront() : Dim SP18 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\paon.wav") : SP18.Play()
        ' The elephant.wav file here and elephant-de-mer.wav in branch 56 are separate files, even
        ' though both names begin the same way.
        If A = 19 Then Image19.Visible = True : Image19.BringToFront() : Dim SP19 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\elephant.wav") : SP19.Play()
        If A = 20 Then Image20.Visible = True : Image20.BringToFront() : Dim SP20 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\singe.wav") : SP20.Play()
        If A = 21 Then Image21.Visible = True : Image21.BringToFront() : Dim SP21 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\ours.wav") : SP21.Play()
        If A = 22 Then Image22.Visible = True : Image22.BringToFront() : Dim SP22 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\daim.wav") : SP22.Play()
        If A = 23 Then Image23.Visible = True : Image23.BringToFront() : Dim SP23 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\sanglier.wav") : SP23.Play()
        If A = 24 Then Image24.Visible = True : Image24.BringToFront() : Dim SP24 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\rat.wav") : SP24.Play()
        If A = 25 Then Image25.Visible = True : Image25.BringToFront() : Dim SP25 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\loup.wav") : SP25.Play()
        If A = 26 Then Image26.Visible = True : Image26.BringToFront() : Dim SP26 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chameau.wav") : SP26.Play()
        If A = 27 Then Image27.Visible = True : Image27.BringToFront() : Dim SP27 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\buffle.wav") : SP27.Play()
        If A = 28 Then Image28.Visible = True : Image28.BringToFront() : Dim SP28 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\herisson.wav") : SP28.Play()
        If A = 29 Then Image29.Visible = True : Image29.BringToFront() : Dim SP29 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\pigeon.wav") : SP29.Play()
        If A = 30 Then Image30.Visible = True : Image30.BringToFront() : Dim SP30 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\moineau.wav") : SP30.Play()
        If A = 31 Then Image31.Visible = True : Image31.BringToFront() : Dim SP31 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\merle.wav") : SP31.Play()
        If A = 32 Then Image32.Visible = True : Image32.BringToFront() : Dim SP32 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\baleine.wav") : SP32.Play()
        If A = 33 Then Image33.Visible = True : Image33.BringToFront() : Dim SP33 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\corbeau.wav") : SP33.Play()
        If A = 34 Then Image34.Visible = True : Image34.BringToFront() : Dim SP34 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\ecureuil.wav") : SP34.Play()
        If A = 35 Then Image35.Visible = True : Image35.BringToFront() : Dim SP35 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\girafe.wav") : SP35.Play()
        ' Branch 36 plays serpent.wav, and branch 89 plays serpent-sonnette.wav. The two snake
        ' slots share neither a sound nor a picture control.
        If A = 36 Then Image36.Visible = True : Image36.BringToFront() : Dim SP36 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\serpent.wav") : SP36.Play()
        If A = 37 Then Image37.Visible = True : Image37.BringToFront() : Dim SP37 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\rhinoceros.wav") : SP37.Play()
        If A = 38 Then Image38.Visible = True : Image38.BringToFront() : Dim SP38 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\abeille.wav") : SP38.Play()
        If A = 39 Then Image39.Visible = True : Image39.BringToFront() : Dim SP39 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\panthere.wav") : SP39.Play()
        If A = 40 Then Image40.Visible = True : Image40.BringToFront() : Dim SP40 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\crocodile.wav") : SP40.Play()
        If A = 41 Then Image41.Visible = True : Image41.BringToFront() : Dim SP41 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\oie.wav") : SP41.Play()
        ' Entries 41 and 42 show the same sentence but play different files, oie.wav and
        ' oies2.wav.
        If A = 42 Then Image42.Visible = True : Image42.BringToFront() : Dim SP42 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\oies2.wav") : SP42.Play()
        ' The sentence of slot 43 calls the alligator the crocodile of America. This branch still
        ' has its own file, alligator.wav, and its own control, Image43, distinct from
        ' crocodile.wav and Image40 in branch 40.
        If A = 43 Then Image43.Visible = True : Image43.BringToFront() : Dim SP43 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\alligator.wav") : SP43.Play()
        If A = 44 Then Image44.Visible = True : Image44.BringToFront() : Dim SP44 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\alouette.wav") : SP44.Play()
        If A = 45 Then Image45.Visible = True : Image45.BringToFront() : Dim SP45 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\babouin.wav") : SP45.Play()
        If A = 46 Then Image46.Visible = True : Image46.BringToFront() : Dim SP46 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\blaireau.wav") : SP46.Play()
        If A = 47 Then Image47.Visible = True : Image47.BringToFront() : Dim SP47 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chauve-souris.wav") : SP47.Play()
        If A = 48 Then Image48.Visible = True : Image48.BringToFront() : Dim SP48 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chimpanze.wav") : SP48.Play()
        If A = 49 Then Image49.Visible = True : Image49.BringToFront() : Dim SP49 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\chouette.wav") : SP49.Play()
        If A = 50 Then Image50.Visible = True : Image50.BringToFront() : Dim SP50 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\cigale.wav") : SP50.Play()
        If A = 51 Then Image51.Visible = True : Image51.BringToFront() : Dim SP51 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\cigogne.wav") : SP51.Play()
        If A = 52 Then Image52.Visible = True : Image52.BringToFront() : Dim SP52 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\coucou.wav") : SP52.Play()
        If A = 53 Then Image53.Visible = True : Image53.BringToFront() : Dim SP53 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\coyote.wav") : SP53.Play()
        ' Several file names from here on contain hyphens, as in branches 47, 54, 56, 59, 87, 89
        ' and 94. Each path string has to match the file name on disk character for character,
        ' hyphens included, or Play throws.
        If A = 54 Then Image54.Visible = True : Image54.BringToFront() : Dim SP54 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\diable-de-tasmanie.wav") : SP54.Play()
        If A = 55 Then Image55.Visible = True : Image55.BringToFront() : Dim SP55 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\dromadaire.wav") : SP55.Play()
        If A = 56 Then Image56.Visible = True : Image56.BringToFront() : Dim SP56 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\elephant-de-mer.wav") : SP56.Play()
        If A = 57 Then Image57.Visible = True : Image57.BringToFront() : Dim SP57 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\faucon.wav") : SP57.Play()
        If A = 58 Then Image58.Visible = True : Image58.BringToFront() : Dim SP58 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\fauvette.wav") : SP58.Play()
        If A = 59 Then Image59.Visible = True : Image59.BringToFront() : Dim SP59 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\flamant-rose.wav") : SP59.Play()
        If A = 60 Then Image60.Visible = True : Image60.BringToFront() : Dim SP60 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\goeland.wav") : SP60.Play()
        If A = 61 Then Image61.Visible = True : Image61.BringToFront() : Dim SP61 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\gorille.wav") : SP61.Play()
        If A = 62 Then Image62.Visible = True : Image62.BringToFront() : Dim SP62 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\grenouille.wav") : SP62.Play()
        If A = 63 Then Image63.Visible = True : Image63.BringToFront() : Dim SP63 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\grillon.wav") : SP63.Play()
        If A = 64 Then Image64.Visible = True : Image64.BringToFront() : Dim SP64 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\grive.wav") : SP64.Play()
        If A = 65 Then Image65.Visible = True : Image65.BringToFront() : Dim SP65 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\hibou.wav") : SP65.Play()
        If A = 66 Then Image66.Visible = True : Image66.BringToFront() : Dim SP66 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\hirondelle.wav") : SP66.Play()
        If A = 67 Then Image67.Visible = True : Image67.BringToFront() : Dim SP67 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\hyene.wav") : SP67.Play()
        If A = 68 Then Image68.Visible = True : Image68.BringToFront() : Dim SP68 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\indri.wav") : SP68.Play()
        If A = 69 Then Image69.Visible = True : Image69.BringToFront() : Dim SP69 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\koala.wav") : SP69.Play()
        If A = 70 Then Image70.Visible = True : Image70.BringToFront() : Dim SP70 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\leopard.wav") : SP70.Play()
        If A = 71 Then Image71.Visible = True : Image71.BringToFront() : Dim SP71 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\linotte.wav") : SP71.Play()
        ' Image72 is a separate control from Image16. The short lion sentence of slot 16 and the
        ' long one of slot 72 can therefore show different pictures while playing the same sound
        ' file.
        If A = 72 Then Image72.Visible = True : Image72.BringToFront() : Dim SP72 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\lion.wav") : SP72.Play()
        If A = 73 Then Image73.Visible = True : Image73.BringToFront() : Dim SP73 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\loutre.wav") : SP73.Play()
        If A = 74 Then Image74.Visible = True : Image74.BringToFront() : Dim SP74 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\manchot.wav") : SP74.Play()
        If A = 75 Then Image75.Visible = True : Image75.BringToFront() : Dim SP75 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\marmotte.wav") : SP75.Play()
        If A = 76 Then Image76.Visible = True : Image76.BringToFront() : Dim SP76 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\mesange.wav") : SP76.Play()
        If A = 77 Then Image77.Visible = True : Image77.BringToFront() : Dim SP77 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\mouche.wav") : SP77.Play()
        If A = 78 Then Image78.Visible = True : Image78.BringToFront() : Dim SP78 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\mouette.wav") : SP78.Play()
        If A = 79 Then Image79.Visible = True : Image79.BringToFront() : Dim SP79 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\moustique.wav") : SP79.Play()
        If A = 80 Then Image80.Visible = True : Image80.BringToFront() : Dim SP80 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\panda.wav") : SP80.Play()
        If A = 81 Then Image81.Visible = True : Image81.BringToFront() : Dim SP81 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\phragmite.wav") : SP81.Play()
        If A = 82 Then Image82.Visible = True : Image82.BringToFront() : Dim SP82 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\pie.wav") : SP82.Play()
        If A = 83 Then Image83.Visible = True : Image83.BringToFront() : Dim SP83 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\pinson.wav") : SP83.Play()
        If A = 84 Then Image84.Visible = True : Image84.BringToFront() : Dim SP84 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\pouillot.wav") : SP84.Play()
        If A = 85 Then Image85.Visible = True : Image85.BringToFront() : Dim SP85 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\puma.wav") : SP85.Play()
        If A = 86 Then Image86.Visible = True : Image86.BringToFront() : Dim SP86 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\rossignol.wav") : SP86.Play()
        If A = 87 Then Image87.Visible = True : Image87.BringToFront() : Dim SP87 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\rouge-gorge.wav") : SP87.Play()
        If A = 88 Then Image88.Visible = True : Image88.BringToFront() : Dim SP88 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\sauterelle.wav") : SP88.Play()
        If A = 89 Then Image89.Visible = True : Image89.BringToFront() : Dim SP89 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\serpent-sonnette.wav") : SP89.Play()
        ' Like branch 72, this branch reuses the file of an earlier branch, here branch 8, and
        ' only the picture control differs. Slot 90 holds just the name, while slot 8 holds a full
        ' sentence.
        If A = 90 Then Image90.Visible = True : Image90.BringToFront() : Dim SP90 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\tigre.wav") : SP90.Play()
        If A = 91 Then Image91.Visible = True : Image91.BringToFront() : Dim SP91 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\tortue.wav") : SP91.Play()
        If A = 92 Then Image92.Visible = True : Image92.BringToFront() : Dim SP92 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\vanneau.wav") : SP92.Play()
        If A = 93 Then Image93.Visible = True : Image93.BringToFront() : Dim SP93 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\zebre.wav") : SP93.Play()
        ' This is the last branch, and there is no Else after it. A value of A above 94 would
        ' leave Enonce showing Nothing, with no picture raised and no sound played, and the
        ' handler would simply end here.
        If A = 94 Then Image94.Visible = True : Image94.BringToFront() : Dim SP94 As New SoundPlayer("C:\SYVEBEX\Audio\Cris des animaux\cheval-galot.wav") : SP94.Play()

    End Sub

End Class
