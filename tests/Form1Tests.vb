Imports System.IO

Public Class Form1Tests

    ''' <summary>
    ''' Each constant holds one character set; the cases below concatenate them to get the
    ''' characters allowed in a password.
    ''' </summary>
    Private Const Digits = "1234567890"
    Private Const Lower = "abcdefghijklmnopqrstuvwxyz"
    Private Const Upper = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
    Private Const Signs = "'!/$%?&*()_+"

    ''' <summary>
    ''' Showing the form makes its controls visible, which PerformClick needs before it raises
    ''' Click.
    ''' </summary>
    Private Shared Function ShownForm() As GeneratorCB.Form1
        Dim form As New GeneratorCB.Form1()
        form.Show()
        Return form
    End Function

    ' Presses the button and closes the modal message box it opens; True when one was open.
    Private Shared Function ClickClosingMessageBox(form As Form, button As Button) As Boolean
        Dim closed = False
        ' A Windows Forms timer ticks through the message loop, so the tick still runs while
        ' PerformClick is blocked inside the modal message box.
        Using timer As New Timer() With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each other As Form In Application.OpenForms
                                           ' Every statement after Then belongs to the single-line
                                           ' If, so only the first form other than the test form
                                           ' is closed and flagged.
                                           If other IsNot form Then other.Close() : closed = True : Exit For
                                       Next
                                   End Sub
            timer.Start()
            button.PerformClick()
        End Using
        Return closed
    End Function

    <Fact>
    Public Sub GenerateDrawsTheLengthFromTheChosenCharacters()
        Dim cases As New Dictionary(Of String, String()) From {
            {"Letters & Numbers", {Digits, Lower, Upper}},
            {"Lettres et nombres", {Digits, Lower, Upper}},
            {"Lettres et nombres , caractères", {Digits, Lower, Upper, Signs}},
            {"Grosses Lettres", {Upper}},
            {"Petites Lettres", {Lower}},
            {"Petites et grosses lettres", {Lower, Upper}},
            {"Nombres", {Digits}}}
        For Each entry In cases
            Using form = ShownForm()
                ' The combo box is left alone when it already shows the wanted entry.
                If entry.Key <> form.ComboBox1.Text Then form.ComboBox1.SelectedItem = entry.Key
                form.Valuee.Value = 100
                form.Button1.PerformClick()
                Dim password = form.TextBox1.Text
                Assert.Equal(100, password.Length)
                Dim allowed = String.Concat(entry.Value)
                Assert.All(password, Sub(c) Assert.Contains(CStr(c), allowed))
                ' Each set must supply at least one character, so a generator ignoring part of the
                ' selection fails here.
                Assert.All(entry.Value, Sub(part) Assert.True(password.IndexOfAny(part.ToCharArray()) >= 0, entry.Key & ": " & part))
            End Using
        Next
        ' With length 0 and the combo box left at its initial selection, Button1 must leave the
        ' text box empty.
        Using form = ShownForm()
            form.Valuee.Value = 0
            form.Button1.PerformClick()
            Assert.Equal("", form.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HideMasksThePasswordAndUntickingShowsIt()
        Using form = ShownForm()
            form.Button1.PerformClick()
            form.CheckBox1.Checked = True
            Assert.Equal("*"c, form.TextBox1.PasswordChar)
            form.CheckBox1.Checked = False
            ' ChrW(0) means no masking character, so the password is shown in clear.
            Assert.Equal(ChrW(0), form.TextBox1.PasswordChar)
        End Using
    End Sub

    <Fact>
    Public Sub CopyPutsThePasswordOnTheClipboard()
        Using form = ShownForm()
            form.Button1.PerformClick()
            ' True proves Button3 opened a message box as well as copying.
            Assert.True(ClickClosingMessageBox(form, form.Button3))
            Assert.Equal(form.TextBox1.Text, Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesPasswordSavedTxtAndEmptiesTheBox()
        ' A fresh random folder becomes the working directory, so the relative PasswordSaved.txt
        ' lands in it.
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim before = Environment.CurrentDirectory
        Try
            Environment.CurrentDirectory = folder
            ' A stale file of 100 x's makes the equality below fail if the old contents are kept
            ' or appended to.
            File.WriteAllText("PasswordSaved.txt", New String("x"c, 100))
            Using form = ShownForm()
                form.Button1.PerformClick()
                Dim password = form.TextBox1.Text
                Assert.True(ClickClosingMessageBox(form, form.Button2))
                Assert.Equal(password, File.ReadAllText(Path.Combine(folder, "PasswordSaved.txt")))
                Assert.Equal("", form.TextBox1.Text)
            End Using
        Finally
            ' The working directory is restored before the delete so the folder is no longer in
            ' use.
            Environment.CurrentDirectory = before
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
