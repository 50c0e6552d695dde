''' <summary>
''' Each test runs the journal's Main as the host does and works the modal dialog from the message loop.
''' </summary>
Public Class JournalTests
    ''' <summary>
    ''' Exercises each parsing case the tests assert on: a header row, fields padded with spaces,
    ''' blank lines, a row without a semicolon, and a name that itself contains " - ".
    ''' </summary>
    Private Const Csv As String = "KOD;MALZEME" & vbLf & " 1.0503 ; C45 " & vbLf & vbLf & "NOT" & vbLf & "1.2379;X153CrMoV12" & vbLf & "K1;Alaşım - Özel" & vbLf & vbLf

    ''' <summary>
    ''' Preselects the given objects, points SARF_KODLAR_CSV at Csv and calls Main; once the dialog is
    ''' open it is handed to handleDialog and then closed. Returns the text of each message box, which
    ''' it closes.
    ''' </summary>
    Private Function RunJournal(handleDialog As Action(Of Dialog1), ParamArray selection() As NXOpen.TaggedObject) As List(Of String)
        ' A fresh temp file per run keeps tests from sharing list data; the finally block deletes
        ' it.
        Dim csvPath As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(csvPath, Csv)
        Environment.SetEnvironmentVariable("SARF_KODLAR_CSV", csvPath)
        ' An empty ParamArray clears the selection, so tests that pass no objects run Main with no
        ' body selected.
        NXOpen.UI.GetUI().SelectionManager.Preselect(selection)

        Dim messages As New List(Of String)
        Dim handled As Boolean = False
        ' ShowDialog blocks inside its own message loop, so the test can only act on the dialog
        ' from Application.Idle, which fires inside that loop once pending messages are processed.
        Dim onIdle As EventHandler =
            Sub(sender, e)
                ' Takes a snapshot with ToList because closing a form while enumerating OpenForms
                ' would change the live collection.
                For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    ' Idle fires again and again, so the flag makes sure handleDialog runs once.
                    ' It runs again while handleDialog is still on the stack, because a message
                    ' box starts a nested loop.
                    If TypeOf form Is Dialog1 AndAlso Not handled Then
                        handled = True
                        handleDialog(form)
                        form.Close()
                    ElseIf form.GetType().Name = "MessageBoxForm" Then
                        ' The message box keeps its text in a private field, so the text is read
                        ' by reflection before the box is closed to unblock the code that showed
                        ' it.
                        messages.Add(form.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form))
                        form.Close()
                    End If
                Next
            End Sub
        AddHandler Application.Idle, onIdle
        Try
            Module1.Main()
        Finally
            ' Removing the handler in Finally stops a later test's Main from being driven by this
            ' test's closure, even when Main throws.
            RemoveHandler Application.Idle, onIdle
            IO.File.Delete(csvPath)
        End Try
        Return messages
    End Function

    ''' <summary>
    ''' Copies the list box's current contents as strings, so a test can keep them after the list
    ''' changes.
    ''' </summary>
    Private Shared Function Items(dialog As Dialog1) As String()
        Return dialog.ListBox1.Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Sub Start_ShowsDialogModally_AndOkWritesTheFieldsOnThePreselectedBody()
        Dim body As New NXOpen.Body()
        Dim modal As Boolean, designer As String = Nothing
        Dim messages = RunJournal(Sub(dialog)
                                      modal = dialog.Modal
                                      designer = dialog.TextBox1.Text
                                      ' Entry 1 is "1.2379 - X153CrMoV12", so OK should store code
                                      ' 1.2379 and name X153CrMoV12 under the two material titles.
                                      dialog.TextBox2.Text = "58 HRC"
                                      dialog.TextBox3.Text = "60x40x20"
                                      dialog.ListBox1.SelectedIndex = 1
                                      dialog.OK_Button.PerformClick()
                                  End Sub, body)

        Assert.True(modal)
        ' TextBox1 is already filled when the dialog opens; this reads it before anything is
        ' typed.
        Assert.Equal("A.KAYA", designer)
        Assert.Empty(messages)
        Assert.Equal(New Dictionary(Of String, String) From {
            {"sertlik", "58 HRC"}, {"STOCKSIZE", "60x40x20"}, {"ZZMALZEME", "1.2379"}, {"MALZEME", "X153CrMoV12"}}, body.Attributes)
    End Sub

    <Fact>
    Sub MaterialList_SkipsHeaderAndLinesWithoutSemicolon_AndListsTrimmedCodeDashNameInFileOrder()
        Dim listed As String() = Nothing
        RunJournal(Sub(dialog) listed = Items(dialog))

        Assert.Equal({"1.0503 - C45", "1.2379 - X153CrMoV12", "K1 - Alaşım - Özel"}, listed)
    End Sub

    <Fact>
    Sub Search_KeepsEntriesContainingTheTextIgnoringCase_AndEmptyShowsAll()
        Dim found As String() = Nothing, all As String() = Nothing
        RunJournal(Sub(dialog)
                       ' Lowercase input still matches "X153CrMoV12", and clearing the text brings
                       ' back all three entries.
                       dialog.TxtAra.Text = "x153crmo"
                       found = Items(dialog)
                       dialog.TxtAra.Text = ""
                       all = Items(dialog)
                   End Sub)

        Assert.Equal({"1.2379 - X153CrMoV12"}, found)
        Assert.Equal(3, all.Length)
    End Sub

    <Fact>
    Sub Pick_SplitsAtTheFirstSeparatorOnly_AndRejectsAnEntryWithoutOne()
        Dim code As String = Nothing, name As String = Nothing
        Dim messages = RunJournal(Sub(dialog)
                                      ' Entry 2 is "K1 - Alaşım - Özel". Splitting at the first "
                                      ' - " gives code "K1" and name "Alaşım - Özel".
                                      dialog.ListBox1.SelectedIndex = 2
                                      code = dialog.TextBox4.Text
                                      name = dialog.TextBox5.Text
                                      ' Items.Add returns the new index, so this selects the added
                                      ' "C45", which has no separator and must raise the format
                                      ' message.
                                      dialog.ListBox1.SelectedIndex = dialog.ListBox1.Items.Add("C45")
                                  End Sub)

        Assert.Equal("K1", code)
        Assert.Equal("Alaşım - Özel", name)
        Assert.Equal({"Seçili öğe geçerli bir formata sahip değil."}, messages)
    End Sub

    <Fact>
    Sub Ok_WithNoBodySelected_SaysSoAndStillClosesWithOk()
        Dim result As DialogResult
        Dim messages = RunJournal(Sub(dialog)
                                      ' With no body selected, OK shows a message but the dialog
                                      ' result must still be OK.
                                      dialog.OK_Button.PerformClick()
                                      result = dialog.DialogResult
                                  End Sub)

        Assert.Equal({"Seçili bir body yok."}, messages)
        Assert.Equal(DialogResult.OK, result)
    End Sub

    <Fact>
    Sub Cancel_ClosesWithCancel_AndWritesNothing()
        Dim body As New NXOpen.Body()
        Dim result As DialogResult
        RunJournal(Sub(dialog)
                       dialog.TextBox2.Text = "58 HRC"
                       dialog.ListBox1.SelectedIndex = 0
                       ' The fields are filled and a material is picked first, so the empty
                       ' attributes prove that Cancel discards them.
                       dialog.Cancel_Button.PerformClick()
                       result = dialog.DialogResult
                   End Sub, body)

        Assert.Equal(DialogResult.Cancel, result)
        Assert.Empty(body.Attributes)
    End Sub
End Class
