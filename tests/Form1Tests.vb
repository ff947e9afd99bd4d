' Each test starts a real Form1 in a folder of its own, holding its own Data.txt, and drives it
' as a user does; then it reads the boxes and Data.txt.
Public Class Form1Tests
    Implements IDisposable

    Const Records As String = "Alice,Vera,Stone,1500000,Detective,,Alice,Moreno" & vbLf &
        "Ben,Jack,Harlow,820000,Pilot,,Ben,Okafor" & vbLf &
        "Clara,Nina,Quill,2300000,Engineer,,Clara,Lindqvist" & vbLf
    Const Alice As String = "Alice,Vera,Stone,1500000,Detective,Moreno"
    Const Ben As String = "Ben,Jack,Harlow,820000,Pilot,Okafor"
    Const Clara As String = "Clara,Nina,Quill,2300000,Engineer,Lindqvist"

    ''' <summary>
    ''' Kept so Dispose can point the process back here before deleting the test folder, which is
    ''' the current directory while a test runs.
    ''' </summary>
    ReadOnly startFolder As String = Directory.GetCurrentDirectory()
    ''' <summary>
    ''' A random name gives every test class instance its own folder, so no test sees another test's
    ''' Data.txt.
    ''' </summary>
    ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ReadOnly forms As New List(Of Form1)

    Function Start(data As String) As Form1
        ' Data.txt is written only on the first Start. A later Start reuses whatever the folder
        ' holds, so a saved, edited or deleted file is what the next form reads.
        If Not Directory.Exists(folder) Then
            Directory.CreateDirectory(folder)
            File.WriteAllText(Path.Combine(folder, "Data.txt"), data)
        End If
        ' The tests rely on Form1 finding Data.txt through the current directory, so it is set
        ' before the form is made.
        Directory.SetCurrentDirectory(folder)
        Dim f As New Form1()
        forms.Add(f)
        f.Visible = True 'shows the form, so Load runs Read
        Return f
    End Function

    ' The boxes in the order of a Data.txt line, the photo path left out.
    Function Shown(f As Form1) As String
        ' A Data.txt line has eight fields but only six boxes. For
        ' "Alice,Vera,Stone,1500000,Detective,,Alice,Moreno" the boxes give
        ' "Alice,Vera,Stone,1500000,Detective,Moreno": the sixth field is the photo path, the
        ' seventh repeats the first, and the eighth lands in ALNText.
        Return String.Join(",", f.AFNText.Text, f.CFNText.Text, f.CLNText.Text, f.NWText.Text, f.JobText.Text, f.ALNText.Text)
    End Function

    Function Saved() As String()
        Return File.ReadAllLines(Path.Combine(folder, "Data.txt"))
    End Function

    Sub Dispose() Implements IDisposable.Dispose
        For Each f In forms
            ' Every form made by Start is closed before its folder is removed.
            f.Close()
        Next
        Directory.SetCurrentDirectory(startFolder)
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Sub StartShowsTheFirstRecordAndListsTheLastNames()
        Dim f = Start(Records)
        Assert.Equal(Alice, Shown(f))
        Assert.Equal({"Stone", "Harlow", "Quill"}, f.ComboBox1.Items.Cast(Of String)())
        File.Delete(Path.Combine(folder, "Data.txt"))
        ' With Data.txt gone, the folder still exists, so Start does not rewrite the file. The new
        ' form shows empty boxes with NWText as "0".
        Assert.Equal(",,,0,,", Shown(Start(Records)))
    End Sub

    <Fact>
    Sub FirstAndLast()
        Dim f = Start(Records)
        f.LastButton.PerformClick()
        Assert.Equal(Clara, Shown(f))
        f.FirstButton.PerformClick()
        Assert.Equal(Alice, Shown(f))
    End Sub

    <Fact>
    Sub NextAndPreviousStayAtEitherEnd()
        Dim f = Start(Records)
        f.PrevButton.PerformClick()
        Assert.Equal(Alice, Shown(f))
        f.NextButton.PerformClick()
        Assert.Equal(Ben, Shown(f))
        f.NextButton.PerformClick()
        ' The second click is at Clara, the last record, and must leave her shown.
        f.NextButton.PerformClick()
        Assert.Equal(Clara, Shown(f))
        f.PrevButton.PerformClick()
        Assert.Equal(Ben, Shown(f))
    End Sub

    <Fact>
    Sub SearchMatchesAPatternInAnyCaseAndKeepsTheRecordWhenNothingMatches()
        Dim f = Start(Records)
        ' "h*W" is expected to match Harlow: * as a wildcard, and the case ignored.
        f.SearchBox.Text = "h*W"
        f.SearchButton.PerformClick()
        Assert.Equal(Ben, Shown(f))
        f.SearchBox.Text = "Smith"
        f.SearchButton.PerformClick()
        Assert.Equal(Ben, Shown(f))
        ' After New, search must still find a record from a blank form.
        f.NewButton.PerformClick()
        f.SearchBox.Text = "quill"
        f.SearchButton.PerformClick()
        Assert.Equal(Clara, Shown(f))
    End Sub

    <Fact>
    Sub ChoosingALastNameShowsItsRecord()
        Dim f = Start(Records)
        f.ComboBox1.SelectedItem = "Quill"
        Assert.Equal(Clara, Shown(f))
        f.NewButton.PerformClick()
        f.ComboBox1.SelectedItem = "Stone"
        Assert.Equal(Alice, Shown(f))
    End Sub

    <Fact>
    Sub AChosenPhotoIsShownAndUpdateStoresItsPath()
        Dim f = Start(Records)
        Dim photo = Path.Combine(folder, "face.png")
        Using image As New Bitmap(4, 6)
            image.Save(photo, Imaging.ImageFormat.Png)
        End Using
        f.OpenFileDialog1.FileName = photo
        ' OnFileOk is protected, so it is invoked through reflection. This raises FileOk as if the
        ' user had picked the file, without opening the dialog.
        GetType(FileDialog).GetMethod("OnFileOk", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.OpenFileDialog1, {New CancelEventArgs()})
        Assert.Equal(New Size(4, 6), f.PictureBox1.Image.Size)
        f.UpdateButton.PerformClick()
        Assert.Equal("Alice,Vera,Stone,1500000,Detective," & photo & ",Alice,Moreno", Saved()(0))
        f.NextButton.PerformClick()
        f.UpdateButton.PerformClick()
        ' Ben's line keeps an empty photo field, so the chosen photo is not carried to the next
        ' record.
        Assert.Equal("Ben,Jack,Harlow,820000,Pilot,,Ben,Okafor", Saved()(1))
    End Sub

    <Fact>
    Sub UpdateStoresTheEditedBoxes()
        Dim f = Start(Records)
        f.NextButton.PerformClick()
        f.NWText.Text = "999"
        f.JobText.Text = "Chef"
        f.UpdateButton.PerformClick()
        ' Moving away and back proves the edit was kept in the loaded records, not only left in
        ' the boxes.
        f.FirstButton.PerformClick()
        f.NextButton.PerformClick()
        Assert.Equal("Ben,Jack,Harlow,999,Chef,Okafor", Shown(f))
        Assert.Equal("Ben,Jack,Harlow,999,Chef,,Ben,Okafor", Saved()(1))
        f.NWText.Text = ""
        ' An empty NWText is stored as 0.
        f.UpdateButton.PerformClick()
        Assert.Equal("Ben,Jack,Harlow,0,Chef,,Ben,Okafor", Saved()(1))
    End Sub

    <Fact>
    Sub NewThenUpdateAddsARecordAtTheEnd()
        Dim f = Start(Records)
        f.NewButton.PerformClick()
        Assert.Equal(",,,,,", Shown(f))
        f.AFNText.Text = "Dora"
        f.CFNText.Text = "Dana"
        f.CLNText.Text = "Reyes"
        f.NWText.Text = "4100"
        f.JobText.Text = "Chef"
        f.ALNText.Text = "Kim"
        f.UpdateButton.PerformClick()
        ' First and then Last reload the boxes from the record list, so the new record must have
        ' been appended there.
        f.FirstButton.PerformClick()
        f.LastButton.PerformClick()
        Assert.Equal("Dora,Dana,Reyes,4100,Chef,Kim", Shown(f))
        Assert.Equal("Dora,Dana,Reyes,4100,Chef,,Dora,Kim", Saved().Last())
        Assert.Equal(4, Saved().Length)
    End Sub

    <Fact>
    Sub DeleteRemovesTheRecordAndMovesTheLaterOnesDown()
        Dim f = Start(Records)
        f.DeleteButton.PerformClick()
        Assert.Equal(Ben, Shown(f))
        f.LastButton.PerformClick()
        f.PrevButton.PerformClick()
        Assert.Equal(Ben, Shown(f))
        ' Data.txt already lacks Alice's line after Delete, without any Save.
        Assert.Equal({"Ben,Jack,Harlow,820000,Pilot,,Ben,Okafor", "Clara,Nina,Quill,2300000,Engineer,,Clara,Lindqvist"}, Saved())
        f.LastButton.PerformClick()
        ' Deleting the last record leaves the one before it shown.
        f.DeleteButton.PerformClick()
        Assert.Equal(Ben, Shown(f))
    End Sub

    <Fact>
    Sub SaveIsReadBackIntoTheSameBoxes()
        Dim f = Start(Records)
        f.SaveButton.PerformClick()
        f.Close()
        ' Start reuses the folder, so this form reads the file the first form saved.
        Dim again = Start(Records)
        For Each record In {Alice, Ben, Clara}
            Assert.Equal(record, Shown(again))
            again.NextButton.PerformClick()
        Next
    End Sub

    <Fact>
    Sub ALineWithFewFieldsLeavesTheLaterOnesEmpty()
        Dim f = Start("Neo" & vbLf & "Alice,Vera,Stone,1500000,Detective,,Alice,Moreno" & vbLf &
                      "Hugo,Agent" & vbLf & "Clara,Nina,Quill,2300000,Engineer,,Clara,Lindqvist" & vbLf)
        Assert.Equal("Neo,,,0,,", Shown(f))
        ' Lines with no third field add nothing to the last-name list.
        Assert.Equal({"Stone", "Quill"}, f.ComboBox1.Items.Cast(Of String)())
        f.NextButton.PerformClick()
        f.NextButton.PerformClick()
        Assert.Equal("Hugo,Agent,,0,,", Shown(f))
        f.LastButton.PerformClick()
        Assert.Equal(Clara, Shown(f))
        f.FirstButton.PerformClick()
        f.UpdateButton.PerformClick()
        ' Update writes all eight fields even for a one-field line, with the number field as 0 and
        ' the first name repeated.
        Assert.Equal("Neo,,,0,,,Neo,", Saved()(0))
    End Sub
End Class
