Imports System.IO
Imports System.Security
Imports System.Security.Cryptography
Imports System.Text


''' <summary>
''' Windows Forms screen that keeps a table of six text columns in a pipe-delimited text file. Each
''' cell is stored as DES-encrypted Base64 and shown decrypted in the six Colonne text boxes. Load
''' fills ListView1 from the file. Clicking a row decrypts it into the boxes, Add and Modifier
''' encrypt the boxes back into a new or the selected row, and Save rewrites the whole file from the
''' list. Between Load and Save the rows live only in ListView1, and nothing else here writes the
''' file.
''' </summary>
Public Class BDRecherche

    'Déclaration Variables
    Dim chemin As String
    ''' <summary>
    ''' Evaluated once, when the form object is constructed, from whatever chemin holds at that
    ''' moment; later assignments to chemin do not change it. Fill_TreeView (when given an empty
    ''' path) and BtnSave_Click both use this value, so it fixes where rows are saved.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\BDRecherche.txt" 'chemin wich is stocked
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    ''' <summary>
    ''' Holds the Base64 ciphertext of the first column from the latest Add or Modifier click;
    ''' colonne22 through colonne66 do the same for columns two to six. Each is written and read
    ''' inside one click handler, so it carries no meaning between clicks.
    ''' </summary>
    Dim colonne11 As String
    Dim colonne22 As String
    Dim colonne33 As String
    Dim colonne44 As String
    Dim colonne55 As String
    Dim colonne66 As String

    ''' <summary>
    ''' Runs when the form first loads: it titles the window with the assembly name, loads the saved
    ''' rows, then primes the sixth box with a default icon path.
    ''' </summary>
    Private Sub BDRecherche_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName()

        ' The path is built here from chemin with the same suffix as textfile1, so loading and
        ' saving point to one file as long as chemin has not changed since construction. The
        ' Boolean result is ignored; on failure Fill_TreeView has already shown the error and
        ' disabled BtnSave.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\BDRecherche.txt") 'chemin wich is stocked

        ' Sixth column default is an image path, the same value Add and Modifier restore after
        ' each submission.
        Colonne6.Text = chemin + "\SYVEBEX\Images\LOGOS CLEARNING2.ico"

    End Sub

    'While Loop For Reading
    Private Function Fill_TreeView(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'Create absent asArray
        Dim arrString As String()

        'Create absent Array
        Dim myArray As New ArrayList
        'Create the ListView item
        Dim myNode As ListViewItem

        ' Stays False only if an exception leaves the Try early; a missing file still ends in True
        ' with nothing loaded.
        Dim bReturn As Boolean = False

        ' Reads the file line by line, splits each line on the pipe and adds the pieces as one
        ' ListView row, so one text line corresponds to one row.
        Try

            Dim myLine As String = ""

            'if sPath is empty then read the default file
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is replaced here, so every call splits on the pipe whatever
            ' the caller passed.
            sSeperator = "|"

            ' When the file does not exist nothing is read and the list keeps its current rows,
            ' which is the normal state before the first save.
            If IO.File.Exists(sPath) = True Then
                Dim myReader As New IO.StreamReader(sPath)


                'Module display listview
                ListView1.View = View.Details
                ' Details view shows the subitems as columns, and whole-row selection lets a click
                ' anywhere on a row select it for listView1_click, Delete and Modifier.
                ListView1.GridLines = True
                ListView1.FullRowSelect = True


                ' Post-test loop: ReadLine runs before any check and the loop ends once it returns
                ' Nothing at end of file, while the inner check keeps that final Nothing from
                ' becoming a row. An empty line is not Nothing, so it yields a row holding one
                ' empty cell.
                Do
                    'string myLine
                    myLine = myReader.ReadLine

                    'Check the line that was read
                    If myLine IsNot Nothing Then
                        ' Example: the line A|B|C|D|E|F gives six strings. A line with fewer than
                        ' six fields gives a shorter row, and clicking, saving or modifying that
                        ' row later raises an index error because those handlers read subitems 1
                        ' to 5.
                        arrString = myLine.Split(sSeperator)

                        ' The array constructor makes element 0 the row text and each further
                        ' element a subitem, in order, so field positions in the file map directly
                        ' to the columns.
                        myNode = New ListViewItem(arrString)

                        ' Rows are appended after any already in the list, so calling this twice
                        ' shows each stored row twice.
                        ListView1.Items.Add(myNode)
                    End If

                Loop While myLine IsNot Nothing


                'Close
                myReader.Close()
            End If


            bReturn = True
        Catch ex As Exception
            ' Any read error lands here: the message is shown under the window title and BtnSave
            ' is disabled, which keeps a partly loaded list from being written by that button
            ' while it stays disabled.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            BtnSave.Enabled = False
        End Try

        Return bReturn


    End Function

    'Display ListView
    Private Sub listView1_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click
        ' Add is disabled as soon as the list is clicked; Save, Delete and Modifier each enable it
        ' again.
        BtnAdd.Enabled = False
        'Count items listview 
        If ListView1.SelectedItems.Count > 0 Then

            'ListView1 with item1 identical reference 
            Dim item1 As ListViewItem = ListView1.SelectedItems.Item(0)


            'Display list item1 with item1 identical reference Keypass       ****** Décryptage       ******

            Dim b1() As Byte = Convert.FromBase64String(item1.Text)
            ' The key is the UTF-8 encoding of a fixed eight-character ASCII literal, giving the 8
            ' bytes DES needs, and the same array serves as IV. Every encrypt and decrypt in this
            ' form repeats that literal, so changing one copy makes cells written with the others
            ' unreadable.
            Dim dckey1() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            ' Provider defaults apply: CBC mode with PKCS7 padding, the same settings the Add and
            ' Modifier handlers encrypt with.
            Dim objDESCrypto1 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCrypto1.Key = dckey1
            objDESCrypto1.IV = dckey1

            Dim DesEncrypter1 As System.Security.Cryptography.ICryptoTransform
            DesEncrypter1 = objDESCrypto1.CreateDecryptor

            ' FromBase64String above throws on text that is not Base64, and this call throws when
            ' the padding does not check out, for example for a cell written under another key.
            ' Neither is caught here, so one bad cell stops the click after the earlier boxes have
            ' already been filled.
            Dim c1() As Byte = DesEncrypter1.TransformFinalBlock(b1, 0, b1.Length)
            Colonne1.Text = System.Text.Encoding.UTF8.GetString(c1)

            ' Columns two to six repeat the same steps on SubItems 1 through 5; SubItems 0 is the
            ' row text itself, handled above through item1.Text.
            Dim b2() As Byte = Convert.FromBase64String(item1.SubItems.Item(1).Text)
            Dim dckey2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim objDESCrypto2 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCrypto2.Key = dckey2
            objDESCrypto2.IV = dckey2

            Dim DesEncrypter2 As System.Security.Cryptography.ICryptoTransform
            DesEncrypter2 = objDESCrypto2.CreateDecryptor

            Dim c2() As Byte = DesEncrypter2.TransformFinalBlock(b2, 0, b2.Length)
            Colonne2.Text = System.Text.Encoding.UTF8.GetString(c2)

            Dim b3() As Byte = Convert.FromBase64String(item1.SubItems.Item(2).Text)
            Dim dckey3() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim objDESCrypto3 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCrypto3.Key = dckey3
            objDESCrypto3.IV = dckey3

            Dim DesEncrypter3 As System.Security.Cryptography.ICryptoTransform
            DesEncrypter3 = objDESCrypto3.CreateDecryptor

            Dim c3() As Byte = DesEncrypter3.TransformFinalBlock(b3, 0, b3.Length)
            Colonne3.Text = System.Text.Encoding.UTF8.GetString(c3)

            Dim b4() As Byte = Convert.FromBase64String(item1.SubItems.Item(3).Text)
            Dim dckey4() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim objDESCrypto4 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCrypto4.Key = dckey4
            objDESCrypto4.IV = dckey4

            Dim DesEncrypter4 As System.Security.Cryptography.ICryptoTransform
            DesEncrypter4 = objDESCrypto4.CreateDecryptor

            Dim c4() As Byte = DesEncrypter4.TransformFinalBlock(b4, 0, b4.Length)
            Colonne4.Text = System.Text.Encoding.UTF8.GetString(c4)

            Dim b5() As Byte = Convert.FromBase64String(item1.SubItems.Item(4).Text)
            Dim dckey5() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim objDESCrypto5 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCrypto5.Key = dckey5
            objDESCrypto5.IV = dckey5

            Dim DesEncrypter5 As System.Security.Cryptography.ICryptoTransform
            DesEncrypter5 = objDESCrypto5.CreateDecryptor

            Dim c5() As Byte = DesEncrypter5.TransformFinalBlock(b5, 0, b5.Length)
            Colonne5.Text = System.Text.Encoding.UTF8.GetString(c5)

            Dim b6() As Byte = Convert.FromBase64String(item1.SubItems.Item(5).Text)
            Dim dckey6() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim objDESCrypto6 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCrypto6.Key = dckey6
            objDESCrypto6.IV = dckey6

            Dim DesEncrypter6 As System.Security.Cryptography.ICryptoTransform
            DesEncrypter6 = objDESCrypto6.CreateDecryptor

            Dim c6() As Byte = DesEncrypter6.TransformFinalBlock(b6, 0, b6.Length)
            ' Column six replaces the default icon path set at load with the stored value.
            Colonne6.Text = System.Text.Encoding.UTF8.GetString(c6)

        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation; on Yes the whole application exits without writing ListView1 to the
    ''' file, and on No nothing changes.
    ''' </summary>
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim Msgresultexit As New DialogResult
        Msgresultexit = MessageBox.Show("Veux-tu vraiment Quitter ?", "System Down", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Msgresultexit = Windows.Forms.DialogResult.Yes Then

            Application.Exit()

        End If
    End Sub

    'Bouton Add Encrypting
    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click

        ' Both branches encrypt and append a row in exactly the same way, so any change to the
        ' encryption or the row layout has to be made in both.
        If ListView1.Items.Count = 0 Then

            'Enter wich is colonne1 text then encrypt with key 

            'Transform wich is in 
            Dim c1() As Byte = System.Text.Encoding.UTF8.GetBytes(Colonne1.Text)
            'Key 
            Dim b1() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            ' Encryption pipeline: box text to UTF-8, DES with the shared bytes as key and IV,
            ' then Base64 so the ciphertext fits in a text line; the Base64 alphabet has no pipe,
            ' so a cell can never break the separator.
            Dim objDESCryptow1 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCryptow1.Key = b1
            objDESCryptow1.IV = b1

            Dim DesEncryption1 As System.Security.Cryptography.ICryptoTransform
            DesEncryption1 = objDESCryptow1.CreateEncryptor

            ' Worked sizes: PKCS7 always adds 1 to 8 bytes, so a 5-byte entry becomes 8 cipher
            ' bytes and 12 Base64 characters, an empty box still becomes one full 8-byte block (12
            ' characters), and an 8-byte entry grows to 16 bytes (24 characters).
            Dim d1() As Byte = DesEncryption1.TransformFinalBlock(c1, 0, c1.Length)
            colonne11 = Convert.ToBase64String(d1)

            'Wich is colonne2.text control text for encrypt 

            Dim c2() As Byte = System.Text.Encoding.UTF8.GetBytes(Colonne2.Text)
            ' Columns two to six reuse the same pattern with their own box, each with a fresh
            ' provider built from the same key bytes.
            Dim b2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim objDESCryptow2 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCryptow2.Key = b2
            objDESCryptow2.IV = b2

            Dim DesEncryption2 As System.Security.Cryptography.ICryptoTransform
            DesEncryption2 = objDESCryptow2.CreateEncryptor

            Dim d2() As Byte = DesEncryption2.TransformFinalBlock(c2, 0, c2.Length)
            colonne22 = Convert.ToBase64String(d2)

            'Wich is colonne3.text control text for encrypt 

            Dim c3() As Byte = System.Text.Encoding.UTF8.GetBytes(Colonne3.Text)
            Dim b3() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim objDESCryptow3 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCryptow3.Key = b3
            objDESCryptow3.IV = b3

            Dim DesEncryption3 As System.Security.Cryptography.ICryptoTransform
            DesEncryption3 = objDESCryptow3.CreateEncryptor

            Dim d3() As Byte = DesEncryption3.TransformFinalBlock(c3, 0, c3.Length)
            colonne33 = Convert.ToBase64String(d3)

            'Wich is colonne4.text control text for encrypt 

            Dim c4() As Byte = System.Text.Encoding.UTF8.GetBytes(Colonne4.Text)
            Dim b4() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim objDESCryptow4 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCryptow4.Key = b4
            objDESCryptow4.IV = b4

            Dim DesEncryption4 As System.Security.Cryptography.ICryptoTransform
            DesEncryption4 = objDESCryptow4.CreateEncryptor

            Dim d4() As Byte = DesEncryption4.TransformFinalBlock(c4, 0, c4.Length)
            colonne44 = Convert.ToBase64String(d4)

            'Wich is colonne5.text control text for encrypt 

            Dim c5() As Byte = System.Text.Encoding.UTF8.GetBytes(Colonne5.Text)
            Dim b5() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim objDESCryptow5 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCryptow5.Key = b5
            objDESCryptow5.IV = b5

            Dim DesEncryption5 As System.Security.Cryptography.ICryptoTransform
            DesEncryption5 = objDESCryptow5.CreateEncryptor

            Dim d5() As Byte = DesEncryption5.TransformFinalBlock(c5, 0, c5.Length)
            colonne55 = Convert.ToBase64String(d5)

            'Wich is colonne6.text control text for encrypt 

            Dim c6() As Byte = System.Text.Encoding.UTF8.GetBytes(Colonne6.Text)
            Dim b6() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim objDESCryptow6 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCryptow6.Key = b6
            objDESCryptow6.IV = b6

            Dim DesEncryption6 As System.Security.Cryptography.ICryptoTransform
            DesEncryption6 = objDESCryptow6.CreateEncryptor

            Dim d6() As Byte = DesEncryption6.TransformFinalBlock(c6, 0, c6.Length)
            colonne66 = Convert.ToBase64String(d6)

            'Variable item1 with listview.item wich is added with item colonne1.text as referencial item 

            Dim item1 As ListViewItem = ListView1.Items.Add(colonne11)
            ' Items.Add returned the new row with the first cipher as its text; these five
            ' subitems follow in column order, giving the six cells that listView1_click, Modifier
            ' and Save index as 0 to 5.
            item1.SubItems.Add(colonne22)
            item1.SubItems.Add(colonne33)
            item1.SubItems.Add(colonne44)
            item1.SubItems.Add(colonne55)
            item1.SubItems.Add(colonne66)
            ' Clearing the local reference removes nothing; the row stays in ListView1.
            item1 = Nothing
        Else

            'Transform wich is in 
            Dim c1() As Byte = System.Text.Encoding.UTF8.GetBytes(Colonne1.Text)
            'Key 
            Dim b1() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            ' Same encryption as the empty-list branch; the new row is appended after the existing
            ' ones.
            Dim objDESCryptow1 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCryptow1.Key = b1
            objDESCryptow1.IV = b1

            Dim DesEncryption1 As System.Security.Cryptography.ICryptoTransform
            DesEncryption1 = objDESCryptow1.CreateEncryptor

            Dim d1() As Byte = DesEncryption1.TransformFinalBlock(c1, 0, c1.Length)
            colonne11 = Convert.ToBase64String(d1)

            'Wich is colonne2.text control text for encrypt 

            Dim c2() As Byte = System.Text.Encoding.UTF8.GetBytes(Colonne2.Text)
            Dim b2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim objDESCryptow2 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCryptow2.Key = b2
            objDESCryptow2.IV = b2

            Dim DesEncryption2 As System.Security.Cryptography.ICryptoTransform
            DesEncryption2 = objDESCryptow2.CreateEncryptor

            Dim d2() As Byte = DesEncryption2.TransformFinalBlock(c2, 0, c2.Length)
            colonne22 = Convert.ToBase64String(d2)

            'Wich is colonne3.text control text for encrypt 

            Dim c3() As Byte = System.Text.Encoding.UTF8.GetBytes(Colonne3.Text)
            Dim b3() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim objDESCryptow3 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCryptow3.Key = b3
            objDESCryptow3.IV = b3

            Dim DesEncryption3 As System.Security.Cryptography.ICryptoTransform
            DesEncryption3 = objDESCryptow3.CreateEncryptor

            Dim d3() As Byte = DesEncryption3.TransformFinalBlock(c3, 0, c3.Length)
            colonne33 = Convert.ToBase64String(d3)

            'Wich is colonne4.text control text for encrypt 

            Dim c4() As Byte = System.Text.Encoding.UTF8.GetBytes(Colonne4.Text)
            Dim b4() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim objDESCryptow4 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCryptow4.Key = b4
            objDESCryptow4.IV = b4

            Dim DesEncryption4 As System.Security.Cryptography.ICryptoTransform
            DesEncryption4 = objDESCryptow4.CreateEncryptor

            Dim d4() As Byte = DesEncryption4.TransformFinalBlock(c4, 0, c4.Length)
            colonne44 = Convert.ToBase64String(d4)

            'Wich is colonne5.text control text for encrypt 

            Dim c5() As Byte = System.Text.Encoding.UTF8.GetBytes(Colonne5.Text)
            Dim b5() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim objDESCryptow5 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCryptow5.Key = b5
            objDESCryptow5.IV = b5

            Dim DesEncryption5 As System.Security.Cryptography.ICryptoTransform
            DesEncryption5 = objDESCryptow5.CreateEncryptor

            Dim d5() As Byte = DesEncryption5.TransformFinalBlock(c5, 0, c5.Length)
            colonne55 = Convert.ToBase64String(d5)

            'Wich is colonne6.text control text for encrypt 

            Dim c6() As Byte = System.Text.Encoding.UTF8.GetBytes(Colonne6.Text)
            Dim b6() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim objDESCryptow6 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCryptow6.Key = b6
            objDESCryptow6.IV = b6

            Dim DesEncryption6 As System.Security.Cryptography.ICryptoTransform
            DesEncryption6 = objDESCryptow6.CreateEncryptor

            Dim d6() As Byte = DesEncryption6.TransformFinalBlock(c6, 0, c6.Length)
            colonne66 = Convert.ToBase64String(d6)

            'Variable item1 with listview.item wich is added with item colonne1.text as referencial item 

            Dim item1 As ListViewItem = ListView1.Items.Add(colonne11)
            ' Subitems go in column order, exactly as in the first branch.
            item1.SubItems.Add(colonne22)
            item1.SubItems.Add(colonne33)
            item1.SubItems.Add(colonne44)
            item1.SubItems.Add(colonne55)
            item1.SubItems.Add(colonne66)
            item1 = Nothing
        End If

        'Void textbox colonneXtext colonneXtext
        Colonne1.Text = ""
        ' After an add the boxes are emptied for the next entry, and the sixth box gets back the
        ' default icon path.
        Colonne2.Text = ""
        Colonne3.Text = ""
        Colonne4.Text = ""
        Colonne5.Text = ""
        Colonne6.Text = chemin + "\SYVEBEX\Images\LOGOS CLEARNING2.ico"
    End Sub

    'Bouton SAVE Fichier Texte
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' Saving re-enables Add, which a row click disables.
        BtnAdd.Enabled = True
        Dim objlecture As System.IO.StreamWriter

        ' A StreamWriter built from only a path creates the file or truncates an existing one, so
        ' the file ends up holding just the rows now in ListView1, in display order. It throws if
        ' the folder does not exist, and nothing here catches that.
        objlecture = New System.IO.StreamWriter(textfile1)
        Dim item1 As ListViewItem
        For Each item1 In ListView1.Items
            ' Each row becomes one pipe-joined line that Fill_TreeView can split back with the
            ' same separator; a row with fewer than six cells makes the SubItems index throw here.
            objlecture.WriteLine(item1.Text + "|" + item1.SubItems.Item(1).Text + "|" + item1.SubItems.Item(2).Text + "|" + item1.SubItems.Item(3).Text + "|" + item1.SubItems.Item(4).Text + "|" + item1.SubItems.Item(5).Text + "|" + item1.SubItems.Item(5).Text + "|" + item1.SubItems.Item(5).Text + "|" + item1.SubItems.Item(5).Text + "|" + item1.SubItems.Item(5).Text)
        Next

        ' Close flushes the buffered text; without it the file could be left empty or cut short.
        objlecture.Close()
    End Sub

    'Remove Object 
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        ' Deleting re-enables Add, which a row click disables.
        BtnAdd.Enabled = True
        'Element wich is choosen will be remove:

        'If listView1.selectedItems.count Is > 0 then item1 wich is selected item must be remove 
        If ListView1.SelectedItems.Count > 0 Then

            ' Only the first selected row is removed, even when several are selected, and the file
            ' is untouched until Save.
            Dim item1 As ListViewItem = ListView1.SelectedItems.Item(0)
            item1.Remove()
        End If
    End Sub


    'Bouton Modification for items

    Private Sub BtnModifier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModifier.Click
        ' Modifying re-enables Add, which a row click disables.
        BtnAdd.Enabled = True
        'Textbox wich is controlled by colonne1.text will be modified with text which is enter 

        If ListView1.SelectedItems.Count > 0 Then

            ' The selected row is updated in place: its six cells get fresh ciphertext of the six
            ' boxes, so the row keeps its position in the list.
            Dim item1 As ListViewItem = ListView1.SelectedItems.Item(0)

            'Transform wich is in 
            Dim c1() As Byte = System.Text.Encoding.UTF8.GetBytes(Colonne1.Text)
            'Key 
            Dim b1() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            ' Same key, IV and Base64 steps as BtnAdd_Click, so listView1_click can decrypt the
            ' updated cells.
            Dim objDESCryptow1 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCryptow1.Key = b1
            objDESCryptow1.IV = b1

            Dim DesEncryption1 As System.Security.Cryptography.ICryptoTransform
            DesEncryption1 = objDESCryptow1.CreateEncryptor

            Dim d1() As Byte = DesEncryption1.TransformFinalBlock(c1, 0, c1.Length)
            colonne11 = Convert.ToBase64String(d1)

            'Wich is colonne2.text control text for encrypt 

            Dim c2() As Byte = System.Text.Encoding.UTF8.GetBytes(Colonne2.Text)
            Dim b2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim objDESCryptow2 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCryptow2.Key = b2
            objDESCryptow2.IV = b2

            Dim DesEncryption2 As System.Security.Cryptography.ICryptoTransform
            DesEncryption2 = objDESCryptow2.CreateEncryptor

            Dim d2() As Byte = DesEncryption2.TransformFinalBlock(c2, 0, c2.Length)
            colonne22 = Convert.ToBase64String(d2)

            'Wich is colonne3.text control text for encrypt 

            Dim c3() As Byte = System.Text.Encoding.UTF8.GetBytes(Colonne3.Text)
            Dim b3() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim objDESCryptow3 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCryptow3.Key = b3
            objDESCryptow3.IV = b3

            Dim DesEncryption3 As System.Security.Cryptography.ICryptoTransform
            DesEncryption3 = objDESCryptow3.CreateEncryptor

            Dim d3() As Byte = DesEncryption3.TransformFinalBlock(c3, 0, c3.Length)
            colonne33 = Convert.ToBase64String(d3)

            'Wich is colonne4.text control text for encrypt 

            Dim c4() As Byte = System.Text.Encoding.UTF8.GetBytes(Colonne4.Text)
            Dim b4() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim objDESCryptow4 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCryptow4.Key = b4
            objDESCryptow4.IV = b4

            Dim DesEncryption4 As System.Security.Cryptography.ICryptoTransform
            DesEncryption4 = objDESCryptow4.CreateEncryptor

            Dim d4() As Byte = DesEncryption4.TransformFinalBlock(c4, 0, c4.Length)
            colonne44 = Convert.ToBase64String(d4)

            'Wich is colonne5.text control text for encrypt 

            Dim c5() As Byte = System.Text.Encoding.UTF8.GetBytes(Colonne5.Text)
            Dim b5() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim objDESCryptow5 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCryptow5.Key = b5
            objDESCryptow5.IV = b5

            Dim DesEncryption5 As System.Security.Cryptography.ICryptoTransform
            DesEncryption5 = objDESCryptow5.CreateEncryptor

            Dim d5() As Byte = DesEncryption5.TransformFinalBlock(c5, 0, c5.Length)
            colonne55 = Convert.ToBase64String(d5)

            'Wich is colonne6.text control text for encrypt 

            Dim c6() As Byte = System.Text.Encoding.UTF8.GetBytes(Colonne6.Text)
            Dim b6() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim objDESCryptow6 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESCryptow6.Key = b6
            objDESCryptow6.IV = b6

            Dim DesEncryption6 As System.Security.Cryptography.ICryptoTransform
            DesEncryption6 = objDESCryptow6.CreateEncryptor

            Dim d6() As Byte = DesEncryption6.TransformFinalBlock(c6, 0, c6.Length)
            colonne66 = Convert.ToBase64String(d6)

            ' Writing Text and SubItems 1 to 5 needs a row with six cells; a row loaded from a
            ' shorter line throws here.
            item1.Text = colonne11
            item1.SubItems.Item(1).Text = colonne22
            item1.SubItems.Item(2).Text = colonne33
            item1.SubItems.Item(3).Text = colonne44
            item1.SubItems.Item(4).Text = colonne55
            item1.SubItems.Item(5).Text = colonne66
        End If

        'Void textbox colonneXtext
        Colonne1.Text = ""
        ' The boxes are cleared even when no row was selected, so text typed without a selection
        ' is discarded.
        Colonne2.Text = ""
        Colonne3.Text = ""
        Colonne4.Text = ""
        Colonne5.Text = ""
        Colonne6.Text = chemin + "\SYVEBEX\Images\LOGOS CLEARNING2.ico"
    End Sub

    ''' <summary>
    ''' Runs when the sixth box is clicked. On OK it puts the chosen file path in the box and passes
    ''' it, with ImageRecherche, to RemplacerImage; Cancel leaves both untouched.
    ''' </summary>
    Private Sub Colonne6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne6.Click
        'Image choose 
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Colonne6.Text = OpenFileDialog1.FileName
            ' The path shown in the box is what Add or Modifier will encrypt as column six, so
            ' picking a file here and then submitting stores that path.
            RemplacerImage(ImageRecherche, "" + Colonne6.Text + "")

        End If

    End Sub
End Class
