''' <summary>
''' Drives Form1 through its own handlers. All Windows Forms tests stay in this one class, so that
''' xunit runs them one at a time.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New Form1()
    Private ReadOnly list As ListBox
    Private ReadOnly box As TextBox

    ''' <summary>
    ''' xunit builds a fresh instance for each test and disposes it afterwards, so every test starts
    ''' from a newly shown form; Show comes first, so the lookups and the instruction text see the
    ''' form as its Load leaves it.
    ''' </summary>
    Public Sub New()
        form.Show()
        list = CType(form.Controls("ListBox1"), ListBox)
        box = CType(form.Controls("TextBox1"), TextBox)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ''' <summary>
    ''' Clicks Button1 while a timer closes any dialog that the click opens, and returns the texts
    ''' of those dialogs. The text is read from the field of Mono's MessageBox form.
    ''' </summary>
    Private Function ClickCopy() As List(Of String)
        Dim shown As New List(Of String)
        ' The timer must start before the click, because a modal dialog blocks PerformClick until
        ' it closes; the Windows Forms timer still ticks through the dialog's message loop.
        Using closer As New Timer() With {.Interval = 100}
            AddHandler closer.Tick,
                Sub()
                    ' ToList takes a snapshot first, since closing a dialog changes OpenForms
                    ' while the loop runs.
                    For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                        Dim field = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        ' When the field is absent, the null-conditional adds Nothing, so the
                        ' dialog is still counted and closed.
                        shown.Add(CStr(field?.GetValue(dialog)))
                        dialog.Close()
                    Next
                End Sub
            closer.Start()
            CType(form.Controls("Button1"), Button).PerformClick()
        End Using
        ' An empty list means the click opened no dialog within the click.
        Return shown
    End Function

    <Fact>
    Public Sub StartShowsTheInstructions()
        Assert.Equal(vbCrLf & " INSTRUCTIONS:" & vbCrLf & " -------------" & vbCrLf &
                     " Please click on a topic in the left side menu list," & vbCrLf &
                     " and the code will appear in this text input.", box.Text)
    End Sub

    <Fact>
    Public Sub TopicShowsItsFramedSnippetAndSeparatorKeepsIt()
        list.SelectedItem = "Boolean Variables"
        Dim expected = vbCrLf & vbCrLf & "$junk = true;" & vbCrLf & vbCrLf
        Assert.Equal(expected, box.Text)

        ' The row after the topic is a separator, and selecting it must leave the previous snippet
        ' in the box.
        list.SelectedIndex = list.SelectedIndex + 1
        Assert.StartsWith("---", CStr(list.SelectedItem))
        Assert.Equal(expected, box.Text)
    End Sub

    <Fact>
    Public Sub EveryTopicRowHasASnippetOfItsOwn()
        Dim snippets As New HashSet(Of String)
        For index = 0 To list.Items.Count - 1
            If CStr(list.Items(index)).StartsWith("---") Then Continue For
            list.SelectedIndex = index
            Assert.StartsWith(vbCrLf & vbCrLf, box.Text)
            Assert.EndsWith(vbCrLf & vbCrLf, box.Text)
            ' HashSet.Add returns False on a repeat, so two topics with the same text fail here.
            Assert.True(snippets.Add(box.Text), "no snippet of its own: " & CStr(list.Items(index)))
        Next
    End Sub

    <Fact>
    Public Sub CopyPutsTheSnippetOnTheClipboardAndConfirms()
        list.SelectedItem = "PHP Tag"

        Assert.Equal({"You have copied the code to your clipboard!"}, ClickCopy())
        Assert.Equal(box.Text, Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub CopyOfAnEmptyBoxDoesNothing()
        ' A known value is set first so that any write by the click would show.
        Clipboard.SetText("left as it was")
        box.Text = ""

        Assert.Empty(ClickCopy())
        Assert.Equal("left as it was", Clipboard.GetText())
    End Sub
End Class
