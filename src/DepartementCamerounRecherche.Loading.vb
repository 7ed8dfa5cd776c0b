' Sets up the department search form when it loads. The load handler fills ListView1 from a
' pipe-separated text file through Fill_TreeView, sets which controls are visible at the start,
' and appends the department names to ChoixDepartement. It then colours the grid rows in
' alternating colours. Fill_TreeView turns each line of the file into one ListView row and returns
' True when reading finishes without an exception.
Imports System.IO

Partial Public Class DepartementCamerounRecherche
	Inherits System.Windows.Forms.Form

	Private Sub DepartementCamerounRecherche_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Text = My.Application.Info.AssemblyName
		' The grid must be filled here, before the colouring loop below, because that loop
		' only walks rows already in ListView1. If chemin is Nothing, & treats it as empty, so
		' the path starts with "\SYVEBEX". The Boolean result is not checked; on failure the
		' grid stays empty and the loop below runs zero times.
		Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Primaire\DepartementCameroun.txt", "|")
		' Sets the starting state: the cover controls and the three Info labels are shown, and the
		' result images, result texts, stamp, timer and clock are hidden.
		masquer1.Visible = True
		Masquer2.Visible = True
		DepartCamerCacher.Visible = True
		BtnSuivant.Visible = True
		BtnSuivant.Text = "Question"
		ImageRater.Visible = False
		ImageTrouver.Visible = False
		TexteRater.Visible = False
		TexteTrouver.Visible = False
		Tampon1.Visible = False
		TempsFini.Visible = False
		Chrono.Visible = False
		Info1.Visible = True
		Info2.Visible = True
		Info3.Visible = True
		'============================================================================
		' Les départements du Cameroun 
		'============================================================================
		Me.ChoixDepartement.Items.Add("Logon et chari")
		' Items are appended in this order, so each name's index is its position here, with "Logon
		' et chari" at 0. Nothing clears the list first, so running this again would add
		' duplicates.
		Me.ChoixDepartement.Items.Add("Mayo sava")
		Me.ChoixDepartement.Items.Add("Mayo Tsanaga")
		Me.ChoixDepartement.Items.Add("Diamé")
		Me.ChoixDepartement.Items.Add("Mayo kani")
		Me.ChoixDepartement.Items.Add("Mayo danay")
		Me.ChoixDepartement.Items.Add("Mayo Louti")
		Me.ChoixDepartement.Items.Add("Bénoué")
		Me.ChoixDepartement.Items.Add("Faro")
		Me.ChoixDepartement.Items.Add("Mayo Rey")
		Me.ChoixDepartement.Items.Add("Faro et Deo")
		Me.ChoixDepartement.Items.Add("Mayo Banyo")
		Me.ChoixDepartement.Items.Add("Djerem")
		Me.ChoixDepartement.Items.Add("Vina")
		Me.ChoixDepartement.Items.Add("Mbéré")
		Me.ChoixDepartement.Items.Add("Lom et Djerem")
		Me.ChoixDepartement.Items.Add("Haut Nyong")
		Me.ChoixDepartement.Items.Add("Kadey")
		Me.ChoixDepartement.Items.Add("Boumba et Ngoko")
		Me.ChoixDepartement.Items.Add("Océan")
		Me.ChoixDepartement.Items.Add("Vallée du Ntem")
		Me.ChoixDepartement.Items.Add("Mvila")
		Me.ChoixDepartement.Items.Add("Dja et Lobo")
		Me.ChoixDepartement.Items.Add("Mbam et Kim")
		Me.ChoixDepartement.Items.Add("Mbam et Inoubou")
		Me.ChoixDepartement.Items.Add("Haute Sanaga")
		Me.ChoixDepartement.Items.Add("Nyong et Kellé")
		Me.ChoixDepartement.Items.Add("Lékié")
		Me.ChoixDepartement.Items.Add("Mfoundi")
		Me.ChoixDepartement.Items.Add("Mefou et Akono")
		Me.ChoixDepartement.Items.Add("Nyong et So'o")
		Me.ChoixDepartement.Items.Add("Mefou et Afamba")
		Me.ChoixDepartement.Items.Add("Nyong et Mfoumou")
		Me.ChoixDepartement.Items.Add("Moungo")
		Me.ChoixDepartement.Items.Add("Nkam")
		Me.ChoixDepartement.Items.Add("Wouri")
		Me.ChoixDepartement.Items.Add("Sanaga Maritime")
		Me.ChoixDepartement.Items.Add("Noun")
		Me.ChoixDepartement.Items.Add("Bamboutos")
		Me.ChoixDepartement.Items.Add("Menoua")
		Me.ChoixDepartement.Items.Add("Haut Nkam")
		Me.ChoixDepartement.Items.Add("Hauts Plateaux")
		Me.ChoixDepartement.Items.Add("Mifi")
		Me.ChoixDepartement.Items.Add("Koung Khi")
		Me.ChoixDepartement.Items.Add("Ndé")
		Me.ChoixDepartement.Items.Add("Menchum")
		Me.ChoixDepartement.Items.Add("Momo")
		Me.ChoixDepartement.Items.Add("Mezam")
		Me.ChoixDepartement.Items.Add("Boyo")
		Me.ChoixDepartement.Items.Add("Ngo Ketunjia")
		Me.ChoixDepartement.Items.Add("Bui")
		Me.ChoixDepartement.Items.Add("Donga Mantung")
		Me.ChoixDepartement.Items.Add("Manyu")
		Me.ChoixDepartement.Items.Add("Ndian")
		Me.ChoixDepartement.Items.Add("Fako")
		Me.ChoixDepartement.Items.Add("Meme")
		Me.ChoixDepartement.Items.Add("Kupé Manengouba")
		Me.ChoixDepartement.Items.Add("Lebialem")
		Dim i As Integer
		' Even rows get NavajoWhite and odd rows GreenYellow, so rows 0, 1 and 2 are white, green
		' and white. When the grid is empty, Count - 1 is -1 and the loop body never runs.
		For i = 0 To ListView1.Items.Count - 1
			If i Mod 2 = 0 Then
				ListView1.Items(i).BackColor = Color.NavajoWhite
			Else
				ListView1.Items(i).BackColor = Color.GreenYellow
			End If
		Next
	End Sub

	''' <summary>
	''' Fills ListView1, not a tree, and appends to any rows already there. sSeperator is set to "|"
	''' at the start of the Try, so whatever value the caller passes has no effect.
	''' </summary>
	Private Function Fill_TreeView(ByVal Optional sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", ByVal Optional sSeperator As String = "|") As Boolean 'remplir le fichier ligne par ligne
		Dim InterChaine As Collections.ArrayList = New Collections.ArrayList
		Dim Value() As String
		Dim ok As Boolean = False
		Try
			Dim ReadEnr As String = ""
			' Len returns 0 for Nothing as well as for "", so both fall back to the textfile1
			' field.
			If Len(sPath) = 0 Then sPath = Me.textfile1
			sSeperator = "|"
			' The StreamReader constructor opens the file, so a missing path throws here, before
			' File.Exists runs. The Catch then handles it and ok stays False.
			Dim Objlines As New StreamReader(sPath)
			If File.Exists(sPath) Then
				' définition d'une ligne à Y colonnes:
				With ListView1
					' Details view is needed so that each subitem appears in its own column.
					.View = View.Details
					.GridLines = True
					.FullRowSelect = True
				End With

				Dim unLine As ListViewItem 'la suite 
				Do 'ajoute les données du fichier 
					' ReadLine returns Nothing at the end of the stream. The If test and the Until
					' test both check that value, so no row is added for it.
					ReadEnr = Objlines.ReadLine 'lit dans le flux de texte la ligne si ok on continue
					If Not (ReadEnr Is Nothing) Then
						' A line such as "a|b|c" gives the item text "a" with subitems "b" and
						' "c". An empty line adds one blank row.
						Value = ReadEnr.Split(sSeperator)
						unLine = New ListViewItem(Value)
						Me.ListView1.Items.Add(unLine)
					End If
				Loop Until (ReadEnr Is Nothing)
				Objlines.Close() 'on ferme le lecteur de stream
			End If

			' An empty file still reaches this line, so the function returns True with no rows
			' added.
			ok = True
		Catch ex As Exception
			' Shows the exception message with the assembly name as the title, and the function
			' returns False.
			MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Application.Info.AssemblyName)
		End Try
		Return ok
	End Function
End Class
