' Generates random passwords: Button1 reads the combo box label to choose one of six character
' sets, and the matching makepw function builds Valuee.Value characters from it. Every generator
' draws its positions through SecureIndex and its one shared random source. The result goes to
' TextBox1, where other handlers can mask it, copy it, or write it to PasswordSaved.txt and then
' clear it.
Imports System.IO

Public Class Form1

    ''' <summary>
    ''' One shared cryptographic generator serves every SecureIndex call.
    ''' </summary>
    Private Shared ReadOnly secureRandom As New System.Security.Cryptography.RNGCryptoServiceProvider()

    ' Unbiased random number in 0 .. count - 1
    Private Shared Function SecureIndex(ByVal count As Integer) As Integer
        Dim bytes(3) As Byte
        ' Rejection sampling: limit is MaxValue minus its remainder by count, so every residue is
        ' accepted equally often. For count 62, MaxValue Mod 62 is 3 and limit is 4294967292, so
        ' only the four values 4294967292 to 4294967295 are redrawn. count must be positive, since
        ' Mod by zero throws.
        Dim limit As UInteger = UInteger.MaxValue - (UInteger.MaxValue Mod CUInt(count))
        Dim value As UInteger
        Do
            secureRandom.GetBytes(bytes)
            value = BitConverter.ToUInt32(bytes, 0)
        Loop While value >= limit
        Return CInt(value Mod CUInt(count))
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub
    Function makepw1()
        ' 62 characters: ten digits, then lower case, then upper case.
        Dim letter1 = "1234567890abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ"
        Dim conta_lettre1 = Len(letter1)
        Dim taille1 = Valuee.Value
        Dim lettre1
        Dim motlettre1
        Dim i1
        Randomize()
        motlettre1 = ""
        ' Adds one character per pass, Valuee.Value times; zero or less gives an empty string.
        For i1 = 1 To taille1
            ' SecureIndex returns 0 to count - 1 and Mid is 1-based, so index 61 becomes position
            ' 62, the letter Z.
            lettre1 = SecureIndex(conta_lettre1) + 1
            motlettre1 = motlettre1 & Mid(letter1, lettre1, 1)
        Next i1
        Return motlettre1

    End Function

    Function makepw2()
        ' Letters and digits plus twelve symbols, 74 characters in all.
        Dim letter2 = "1234567890abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ'!/$%?&*()_+"
        Dim conta_lettre2 = Len(letter2)
        Dim taille2 = Valuee.Value
        Dim lettre2
        Dim motlettre2
        Dim i2
        Randomize()
        motlettre2 = ""
        For i2 = 1 To taille2
            lettre2 = SecureIndex(conta_lettre2) + 1
            motlettre2 = motlettre2 & Mid(letter2, lettre2, 1)
        Next i2
        Return motlettre2
    End Function

    Function makepw3()
        ' Digits only: each position has ten choices.
        Dim letter3 = "1234567890"
        Dim conta_lettre3 = Len(letter3)
        Dim taille3 = Valuee.Value
        Dim lettre3
        Dim motlettre3
        Dim i3
        Randomize()
        motlettre3 = ""
        For i3 = 1 To taille3
            lettre3 = SecureIndex(conta_lettre3) + 1
            motlettre3 = motlettre3 & Mid(letter3, lettre3, 1)
        Next i3
        Return motlettre3
    End Function

    Function makepw4()
        ' Upper case only, 26 choices.
        Dim letter4 = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        Dim conta_lettre4 = Len(letter4)
        Dim taille4 = Valuee.Value
        Dim lettre4
        Dim motlettre4
        Dim i4
        Randomize()
        motlettre4 = ""
        For i4 = 1 To taille4
            lettre4 = SecureIndex(conta_lettre4) + 1
            motlettre4 = motlettre4 & Mid(letter4, lettre4, 1)
        Next i4
        Return motlettre4
    End Function

    Function makepw5()
        ' Lower case only, 26 choices.
        Dim letter5 = "abcdefghijklmnopqrstuvwxyz"
        Dim conta_lettre5 = Len(letter5)
        Dim taille5 = Valuee.Value
        Dim lettre5
        Dim motlettre5
        Dim i5
        Randomize()
        motlettre5 = ""
        For i5 = 1 To taille5
            lettre5 = SecureIndex(conta_lettre5) + 1
            motlettre5 = motlettre5 & Mid(letter5, lettre5, 1)
        Next i5
        Return motlettre5
    End Function

    Function makepw6()
        ' Both cases, 52 letters, no digits.
        Dim letter6 = "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ"
        Dim conta_lettre6 = Len(letter6)
        Dim taille6 = Valuee.Value
        Dim lettre6
        Dim motlettre6
        Dim i6
        Randomize()
        motlettre6 = ""
        For i6 = 1 To taille6
            lettre6 = SecureIndex(conta_lettre6) + 1
            motlettre6 = motlettre6 & Mid(letter6, lettre6, 1)
        Next i6
        Return motlettre6
    End Function



    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        ' This check reads Text while the others read SelectedItem; the Ifs are independent, and a
        ' label matching none leaves TextBox1 unchanged.
        If ComboBox1.Text = "Letters & Numbers" Then
            Me.TextBox1.Text = makepw1()
        End If

        ' The French label uses the same generator as the English one.
        If ComboBox1.SelectedItem = "Lettres et nombres" Then
            TextBox1.Text = makepw1()

        End If
        If ComboBox1.SelectedItem = "Lettres et nombres , caractères" Then
            TextBox1.Text = makepw2()

        End If

        If ComboBox1.SelectedItem = "Grosses Lettres" Then
            TextBox1.Text = makepw4()

        End If

        If ComboBox1.SelectedItem = "Nombres" Then
            TextBox1.Text = makepw3()

        End If

        If ComboBox1.SelectedItem = "Petites Lettres" Then
            TextBox1.Text = makepw5()

        End If

        If ComboBox1.SelectedItem = "Petites et grosses lettres" Then
            TextBox1.Text = makepw6()

        End If

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' Checking the box masks each character of TextBox1 with an asterisk.
        If CheckBox1.Checked = True Then
            TextBox1.PasswordChar = "*"
        Else
            TextBox1.PasswordChar = ""
        End If
    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Clipboard.SetDataObject(TextBox1.Text)
        MsgBox("Copied to ClipBoard !")
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The relative path resolves against the current working directory, and this overload
        ' replaces any existing file.
        Dim sw As StreamWriter = New StreamWriter("PasswordSaved.txt")
        sw.Write(TextBox1.Text)
        ' TextBox1 is cleared once its text is written, so the saved password leaves the screen.
        TextBox1.Text = String.Empty
        sw.Close()
        MsgBox("Générer avec succès dans le même dossier que le logiciel !")
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
