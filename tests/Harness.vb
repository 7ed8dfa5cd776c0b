Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms as a user does: open, type, click, let a timer tick.
''' The tests run with the data folder mounted at \SYVEBEX (see tests/run).
''' </summary>
Public Module Harness

    Public Const Data As String = "\SYVEBEX\"

    ''' <summary>The texts of the message boxes that the program showed; each is answered at once with its default button.</summary>
    Public ReadOnly Messages As New List(Of String)
    Private WithEvents Answerer As Timer

    ''' <summary>From now on, every message box that opens is read into Messages and closed.</summary>
    Public Sub AnswerMessageBoxes()
        Messages.Clear()
        If Answerer Is Nothing Then
            Answerer = New Timer With {.Interval = 50}
            Answerer.Start()
        End If
    End Sub

    Private Sub Answerer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Answerer.Tick
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Dim t = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                Messages.Add(If(t Is Nothing, f.Text, CStr(t.GetValue(f))))
                f.DialogResult = DialogResult.OK
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>The control of that name anywhere on the form.</summary>
    Public Function Ctl(ByVal form As Form, ByVal name As String) As Control
        Dim found = form.Controls.Find(name, True)
        Assert.True(found.Length > 0, form.Name & " has no control " & name)
        Return found(0)
    End Function

    ''' <summary>Shows the form (through the program's own default instance when it is one).</summary>
    Public Function Open(ByVal form As Form) As Form
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Clicks a button or other control as the user does.</summary>
    Public Sub Click(ByVal form As Form, ByVal name As String)
        Dim c = Ctl(form, name)
        If TypeOf c Is Button Then
            DirectCast(c, Button).PerformClick()
        Else
            Raise(c, "OnClick", EventArgs.Empty)
        End If
        Application.DoEvents()
    End Sub

    ''' <summary>Types a text into a box (raises TextChanged as typing does).</summary>
    Public Sub Type(ByVal form As Form, ByVal name As String, ByVal text As String)
        Ctl(form, name).Text = text
        Application.DoEvents()
    End Sub

    ''' <summary>Picks an entry of a combo or list box by its text.</summary>
    Public Sub Pick(ByVal form As Form, ByVal name As String, ByVal text As String, Optional ByVal pump As Boolean = True)
        Dim c = Ctl(form, name)
        If TypeOf c Is ComboBox Then
            Dim cb = DirectCast(c, ComboBox)
            cb.SelectedIndex = cb.FindStringExact(text)
            If cb.SelectedIndex < 0 Then cb.Text = text
        Else
            Dim lb = DirectCast(c, ListBox)
            lb.SelectedIndex = lb.FindStringExact(text)
        End If
        If pump Then Application.DoEvents()
    End Sub

    ''' <summary>Types a filter into a search form's Colonne1 and picks the one line its ListView1 then lists.</summary>
    Public Sub PickTheOnlyMatch(ByVal form As Form, ByVal text As String)
        Type(form, "Colonne1", text)
        Dim list = CType(Ctl(form, "ListView1"), ListView)
        Assert.Equal(1, list.Items.Count)
        list.Items(0).Selected = True
        Application.DoEvents()
    End Sub

    ''' <summary>Lets a form's Windows.Forms timer tick once, as its interval elapsing does.</summary>
    Public Sub Tick(ByVal form As Form, ByVal timerName As String, Optional ByVal times As Integer = 1)
        Dim f = form.GetType().GetField("_" & timerName, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        Dim t = DirectCast(f.GetValue(form), Timer)
        For i = 1 To times
            Raise(t, "OnTick", EventArgs.Empty)
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>Stops the form's own timers, so that only Tick moves it: a game whose 1 ms timer fires at every
    ''' pass of DoEvents can otherwise play itself to the end on a slow machine. Pumps the messages after.</summary>
    Public Function Hold(Of T As Form)(ByVal form As T) As T
        For Each f In form.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
            Dim timer = TryCast(f.GetValue(form), Timer)
            If timer IsNot Nothing Then timer.Stop()
        Next
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Calls a protected On... event raiser of a component.</summary>
    Public Sub Raise(ByVal target As Object, ByVal raiser As String, ByVal e As EventArgs)
        target.GetType().GetMethod(raiser, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ''' <summary>The forms open now whose type is T.</summary>
    Public Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().LastOrDefault()
    End Function

    ''' <summary>Closes every open form, so that each test starts alone.</summary>
    Public Sub CloseAll()
        AnswerMessageBoxes()
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            Shut(f)
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>Closes a form as its window's close box does (its FormClosing stops what it plays), then frees it.</summary>
    Public Sub Shut(ByVal f As Form)
        Try
            f.Close()
        Catch ex As Exception
        End Try
        f.Dispose()
    End Sub

End Module
