Imports System.IO

Public Class Form1
    Structure Employee
        Dim actorFirstName As String
        Dim characterFirstName As String
        Dim characterLastName As String
        Dim actorLastName As String
        Dim netWorth As Double
        Dim cJob As String
        Dim photo As String
    End Structure
    Dim staff(100) As Employee

    Dim current As Integer
    Dim count As Integer

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Save()
    End Sub

    Sub Save() 'sub for file saving so that it can be called in different places
        Dim sw As StreamWriter
        ' Create the file and the stream for output.
        sw = File.CreateText("Data.txt")
        For j As Integer = 0 To (count - 1)
            Dim p As Employee
            p = staff(j) ' Write the text to the stream.
            sw.Write(p.actorFirstName)
            sw.Write(",")
            sw.Write(p.characterFirstName)
            sw.Write(",")
            sw.Write(p.characterLastName)
            sw.Write(",")
            sw.Write(p.netWorth)
            sw.Write(",")
            sw.Write(p.cJob)
            sw.Write(",")
            sw.Write(p.photo)
            sw.Write(",")
            sw.Write(p.actorFirstName)
            sw.Write(",")
            sw.WriteLine(p.actorLastName)
        Next
        sw.Close()
    End Sub
    Sub Clear()
        AFNText.Clear()
        CFNText.Clear()
        CLNText.Clear()
        NWText.Clear() 'clear form box
        ALNText.Clear()
        JobText.Clear()
        PictureBox1.Image = Nothing 'also clears picturebox
        PictureBox1.ImageLocation = Nothing 'and the path that update stores as the photo
    End Sub

    Sub Read()
        Dim sr As StreamReader
        If Not File.Exists("Data.txt") Then Exit Sub 'first run, no records yet
        ' Open the file and the stream for input.
        sr = File.OpenText("Data.txt")
        While sr.Peek <> -1
            ' A line with fewer fields leaves the later members at their defaults, Nothing or
            ' zero, because of the Count checks below.
            Dim result() As String = Split(sr.ReadLine, ",")
            Dim p As New Employee
            p.actorFirstName = result(0)
            If result.Count > 1 Then
                p.characterFirstName = result(1)
            End If
            If result.Count > 2 Then
                p.characterLastName = result(2) '1 for each type of information
                Me.ComboBox1.Items.Add(p.characterLastName) 'add lastnames to combo box so they can be searched
            End If
            If result.Count > 3 Then
                ' Text that is not a number makes this conversion throw.
                p.netWorth = result(3)
            End If
            If result.Count > 4 Then
                p.cJob = result(4)
            End If
            If result.Count > 5 Then
                p.photo = result(5)
            End If
            If result.Count > 6 Then
                p.actorFirstName = result(6)
            End If
            If result.Count > 7 Then
                p.actorLastName = result(7)
            End If
            ' The array has 101 slots, indexes 0 to 100, so the file may hold at most 101 lines.
            staff(count) = p
            count += 1 ' Text file to staff
        End While
        sr.Close() ' Close the input file.
    End Sub

    Sub Show(ByVal e As Employee)
        AFNText.Text = e.actorFirstName 'Like this there a variable is set to the textbox based off the passed parameter
        CFNText.Text = e.characterFirstName
        CLNText.Text = e.characterLastName
        NWText.Text = e.netWorth
        ALNText.Text = e.actorLastName
        JobText.Text = e.cJob
        ' A missing photo file leaves the picture box as it was, which is why the navigation
        ' handlers call Clear before Show.
        If File.Exists(e.photo) Then
            PictureBox1.Load(e.photo)
        End If
    End Sub

    Private Sub FirstButton_Click(sender As Object, e As EventArgs) Handles FirstButton.Click
        Clear() 'sets current position back to 0
        current = 0
        Show(staff(current))
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Read must come first so staff and count are filled before the first record is shown.
        Read() 'read and show in textbox once page lodas
        Show(staff(current))
    End Sub

    Private Sub LastButton_Click(sender As Object, e As EventArgs) Handles LastButton.Click
        Clear() ' shows the last entry that was entered
        current = count - 1
        Show(staff(current))
    End Sub

    Private Sub NextButton_Click(sender As Object, e As EventArgs) Handles NextButton.Click
        ' Keeps current between 0 and count - 1.
        If current < count - 1 Then ' ics for when there is no more entries so that the program isnt broken
            Clear() 'moves to whatever entry is up next until all entires have been reached
            current += 1
            Show(staff(current))
        End If
    End Sub

    Private Sub PrevButton_Click(sender As Object, e As EventArgs) Handles PrevButton.Click
        If current > 0 Then
            Clear() ' moves to whatever enty is previous until it reaches the first entry where there are no more previous numbers
            current -= 1
            Show(staff(current))
        End If
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        OpenFileDialog1.ShowDialog() 'opens file explorer allowing for desired image to be selected and loaded in the picturebox
    End Sub

    Private Sub OpenFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        ' Load also sets ImageLocation, which the update button stores as the photo path.
        PictureBox1.Load(OpenFileDialog1.FileName) 'loads selected image so that it can be saved in the text file
    End Sub

    Private Sub UpdateButton_Click(sender As Object, e As EventArgs) Handles UpdateButton.Click
        Dim p As Employee
        p.actorFirstName = AFNText.Text
        p.characterFirstName = CFNText.Text
        p.characterLastName = CLNText.Text
        If IsNumeric(NWText.Text) Then
            p.netWorth = NWText.Text
        ElseIf NWText.Text <> "" Then 'an empty box stores 0
            MessageBox.Show("Actor Net Worth must be a number.")
            Exit Sub
        End If
        p.photo = PictureBox1.ImageLocation
        p.actorLastName = ALNText.Text
        p.cJob = JobText.Text
        staff(current) = p ' the staff array is modified to reflect changes made in the form to allow for information modification
        Save()
    End Sub

    Private Sub NewButton_Click(sender As Object, e As EventArgs) Handles NewButton.Click
        Clear()
        ' This only reserves the next slot; the record is filled in when Update stores the form
        ' into staff(current).
        count += 1 'creates new entry once all other information has been entrered
        current = count - 1
    End Sub

    Private Sub DeleteButton_Click(sender As Object, e As EventArgs) Handles DeleteButton.Click
        'creating a duplicate entry so that the current one can be deleted
        For i As Integer = current To count - 1 'goes to whatever entry is suppose to be deleted
            ' Each entry takes the one after it, so the entries after the deleted one move down a
            ' slot and keep their order.
            staff(i) = staff(i + 1) 'that entry is replaced by the one after it, moving all other entries down
        Next
        count = count - 1
        If current > count - 1 And count > 0 Then
            current = count - 1 'the last entry was deleted, so the one before it is shown
        End If
        Clear()
        Show(staff(current))
        ' Save writes only the first count entries, so the slot dropped off the end is not
        ' written.
        Save()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        For i As Integer = 0 To count - 1 'looks for a match for what has been selected
            ' Same rule as the search button: a pattern match that ignores case, where the last
            ' match wins.
            If UCase(staff(i).characterLastName) Like ComboBox1.Text.ToUpper Then
                current = i
            End If
        Next
        Clear()
        Show(staff(current))
    End Sub

    Private Sub SearchButton_Click(sender As Object, e As EventArgs) Handles SearchButton.Click
        For f As Integer = 0 To count - 1
            ' Like does pattern matching, so * ? # and [ ] in the search box act as wildcards.
            ' Upper-casing both sides makes "SM*" match "Smith". The loop does not stop at a
            ' match, so the last match wins. With no match, the current record is shown again.
            If UCase(staff(f).characterLastName) Like SearchBox.Text.ToUpper Then 'allows for wildcard matching to the search box information
                current = f
            End If
        Next
        Clear()
        Show(staff(current))
    End Sub
End Class
