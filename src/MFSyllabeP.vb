''' <summary>
''' Plays a recorded syllable on each click and then shows only the matching row of controls. Six
''' SoundPlayer fields are created with the form object, each tied to one fixed .wav path. Each of
''' the six syllable handlers plays its own sound and sets all eighteen controls so that only its
''' group of three stays visible. For example, clicking bi plays pi.wav and leaves only bi, bi1 and
''' bi2 showing. Because the other five clickable syllable controls are then hidden, BtnAfficher is
''' the only shown way to bring every group back.
''' </summary>
Public Class MFSyllabeP
  Dim i As Integer
  ''' <summary>
  ''' Each path is absolute, so a sound plays only if its file exists at exactly this location.
  ''' SoundPlayer reads the file on the first Play and raises an exception at that point if the file
  ''' is missing.
  ''' </summary>
  Dim sonpa = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\pa.wav")
  Dim sonpe = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\pe.wav")
  Dim sonpi = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\pi.wav")
  Dim sonpo = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\po.wav")
  Dim sonpu = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\pu.wav")
  Dim sonpy = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\SYLLABE\py.wav")

  Private Sub ba_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ba.Click
    ' Play returns at once, so the sound keeps playing while the visibility changes below run. The
    ' clicked control is set visible as well, so its whole group stays on screen.
    sonpa.Play()
    ba.Visible = True
    ba1.Visible = True
    ba2.Visible = True

    ' From here on, every other group is hidden. For ba this leaves 3 of the 18 controls visible.
    be.Visible = False
    be1.Visible = False
    be2.Visible = False

    bi.Visible = False
    bi1.Visible = False
    bi2.Visible = False

    bo.Visible = False
    bo1.Visible = False
    bo2.Visible = False

    bu.Visible = False
    bu1.Visible = False
    bu2.Visible = False

    by.Visible = False
    by1.Visible = False
    by2.Visible = False

  End Sub

  Private Sub be_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles be.Click
    sonpe.Play()
    ba.Visible = False
    ba1.Visible = False
    ba2.Visible = False

    be.Visible = True
    be1.Visible = True
    be2.Visible = True

    bi.Visible = False
    bi1.Visible = False
    bi2.Visible = False

    bo.Visible = False
    bo1.Visible = False
    bo2.Visible = False

    bu.Visible = False
    bu1.Visible = False
    bu2.Visible = False

    by.Visible = False
    by1.Visible = False
    by2.Visible = False

  End Sub

  Private Sub bi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bi.Click
    sonpi.Play()
    ba.Visible = False
    ba1.Visible = False
    ba2.Visible = False

    be.Visible = False
    be1.Visible = False
    be2.Visible = False

    bi.Visible = True
    bi1.Visible = True
    bi2.Visible = True

    bo.Visible = False
    bo1.Visible = False
    bo2.Visible = False

    bu.Visible = False
    bu1.Visible = False
    bu2.Visible = False

    by.Visible = False
    by1.Visible = False
    by2.Visible = False

  End Sub

  Private Sub bo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bo.Click
    sonpo.Play()
    ba.Visible = False
    ba1.Visible = False
    ba2.Visible = False

    be.Visible = False
    be1.Visible = False
    be2.Visible = False

    bi.Visible = False
    bi1.Visible = False
    bi2.Visible = False

    bo.Visible = True
    bo1.Visible = True
    bo2.Visible = True

    bu.Visible = False
    bu1.Visible = False
    bu2.Visible = False

    by.Visible = False
    by1.Visible = False
    by2.Visible = False

  End Sub

  Private Sub bu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bu.Click
    sonpu.Play()
    ba.Visible = False
    ba1.Visible = False
    ba2.Visible = False

    be.Visible = False
    be1.Visible = False
    be2.Visible = False

    bi.Visible = False
    bi1.Visible = False
    bi2.Visible = False

    bo.Visible = False
    bo1.Visible = False
    bo2.Visible = False

    bu.Visible = True
    bu1.Visible = True
    bu2.Visible = True

    by.Visible = False
    by1.Visible = False
    by2.Visible = False

  End Sub

  ''' <summary>
  ''' This follows the same pattern as ba_Click, using py.wav and leaving the by group visible.
  ''' </summary>
  Private Sub by_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles by.Click
    sonpy.Play()
    ba.Visible = False
    ba1.Visible = False
    ba2.Visible = False

    be.Visible = False
    be1.Visible = False
    be2.Visible = False

    bi.Visible = False
    bi1.Visible = False
    bi2.Visible = False

    bo.Visible = False
    bo1.Visible = False
    bo2.Visible = False

    bu.Visible = False
    bu1.Visible = False
    bu2.Visible = False

    by.Visible = True
    by1.Visible = True
    by2.Visible = True

  End Sub

  ''' <summary>
  ''' Shows all eighteen controls without playing any sound, undoing the single-group view left by
  ''' whichever syllable was clicked last.
  ''' </summary>
  Private Sub BtnAfficher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAfficher.Click
    ba.Visible = True
    ba1.Visible = True
    ba2.Visible = True

    be.Visible = True
    be1.Visible = True
    be2.Visible = True

    bi.Visible = True
    bi1.Visible = True
    bi2.Visible = True

    bo.Visible = True
    bo1.Visible = True
    bo2.Visible = True

    bu.Visible = True
    bu1.Visible = True
    bu2.Visible = True

    by.Visible = True
    by1.Visible = True
    by2.Visible = True
  End Sub
End Class
