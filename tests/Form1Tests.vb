<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each test shows a real Form1, so they need an X display and MONO_IOMAP=all (see README).
Public Class Form1Tests

    ''' <summary>
    ''' Common application data plus "Product Planner"; the tests look here for the Example.txt and
    ''' Settings.resx that the program writes.
    ''' </summary>
    Friend Shared ReadOnly DataFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Product Planner")

    ' Writes a resources.resx with these ad flags into a new working directory, then shows Form1,
    ' whose Load reads it. The pictures have sizes of their own so that a mix-up shows.
    Shared Function ShowForm1(bottom As Boolean, left As Boolean, right As Boolean) As Form1
        ' Each call gets a fresh random temp folder as the working directory, so the relative
        ' resources.resx below never meets an earlier test's file. The current directory is shared
        ' by the whole process, which is one reason parallel test runs are turned off.
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Using writer As New Resources.ResXResourceWriter("resources.resx")
            writer.AddResource("txtName", "Test Planner")
            writer.AddResource("txtCompanyName", "Test Company")
            ' The flags are stored as Boolean resources, not strings.
            writer.AddResource("chkInsertBottomAd", bottom)
            writer.AddResource("chkInsertLeftAd", left)
            writer.AddResource("chkInsertRightAd", right)
            writer.AddResource("bottom_png", New Bitmap(3, 1))
            writer.AddResource("left_png", New Bitmap(1, 3))
            writer.AddResource("right_png", New Bitmap(2, 3))
        End Using
        ' Form1 is built only after the writer's Using block has closed the file, so Load reads
        ' complete data.
        Dim f As New Form1
        ' Show raises Load; callers own the form and dispose it with Using.
        f.Show()
        Return f
    End Function

    <Fact>
    Sub StartShowsTitleAdsByTheirFlagsAndWritesExample()
        ' Deleting any old copy first means the comparison below proves that this start wrote the
        ' file again.
        If File.Exists(Path.Combine(DataFolder, "Example.txt")) Then File.Delete(Path.Combine(DataFolder, "Example.txt"))
        Using f = ShowForm1(True, False, True)
            Assert.Equal("Test Planner", f.Text)
            Assert.True(f.picBottomAd.Visible)
            Assert.Equal(New Size(3, 1), f.picBottomAd.Image.Size)
            Assert.False(f.picLeftAd.Visible)
            ' A cleared flag leaves the box hidden and its image unset.
            Assert.Null(f.picLeftAd.Image)
            Assert.True(f.picRightAd.Visible)
            Assert.Equal(New Size(2, 3), f.picRightAd.Image.Size)
        End Using
        ' The manifest name joins the root namespace and file name; the copy on disk must match
        ' the embedded text exactly.
        Using embedded As New StreamReader(GetType(Form1).Assembly.GetManifestResourceStream("Product_Planner.Example.txt"))
            Dim text = embedded.ReadToEnd()
            Assert.Contains("irresistible offer", text)
            Assert.Equal(text, File.ReadAllText(Path.Combine(DataFolder, "Example.txt")))
        End Using
    End Sub

    <Fact>
    Sub StartWithNoAdsMovesThePanelTopLeftAndFitsTheForm()
        Using f = ShowForm1(False, False, False)
            Assert.False(f.picBottomAd.Visible Or f.picLeftAd.Visible Or f.picRightAd.Visible)
            ' With no ads the panel moves to (0, 30), and the form is panel-sized plus 75 in
            ' height: a 600x400 panel gives a 600x475 form.
            Assert.Equal(New Point(0, 30), f.pnlMain.Location)
            Assert.Equal(New Size(f.pnlMain.Width, f.pnlMain.Height + 75), f.Size)
        End Using
    End Sub

    <Fact>
    Sub GenerateComposesTheAnswersAndCollapsesABlankOne()
        Using f = ShowForm1(False, False, False)
            ' The trailing line break and the surrounding spaces are expected to be trimmed; the
            ' empty features answer leaves its question followed by one blank line and no empty
            ' answer block.
            f.txtWhatProblems.Text = "Too much waste." & vbCrLf
            f.txtSellingProposition.Text = " The only one. "
            f.txtWhatFeatures.Text = ""
            f.txtWhatBenefits.Text = "Saves money."
            f.txtIrresistibleOffer.Text = "Free for a month."
            f.btnCalculate.PerformClick()
            ' Single also checks that exactly one script window opened; Using closes it
            ' afterwards.
            Using script = Application.OpenForms.OfType(Of frmDisplayScript)().Single()
                Assert.Equal("What problems does your product solve?" & vbCrLf & vbCrLf & "Too much waste." & vbCrLf & vbCrLf &
                             "What is your unique selling proposition?" & vbCrLf & vbCrLf & "The only one." & vbCrLf & vbCrLf &
                             "What are the features of your product?" & vbCrLf & vbCrLf &
                             "What are the benefits of your product?" & vbCrLf & vbCrLf & "Saves money." & vbCrLf & vbCrLf &
                             "What is your irresistible offer?" & vbCrLf & vbCrLf & "Free for a month.", script.txtScript.Text)
            End Using
        End Using
    End Sub

    <Fact>
    Sub AboutShowsTitleAndCompanyAndClosesWithOK()
        Dim shown As String = Nothing
        Using f = ShowForm1(False, False, False), timer As New Timer With {.Interval = 100}
            ' The dialog is modal, so a timer reads it and presses OK from inside its message loop.
            AddHandler timer.Tick, Sub()
                                       Dim about = Application.OpenForms.OfType(Of frmAbout)().FirstOrDefault()
                                       ' Ticks can come before the dialog exists, so this one
                                       ' waits for a later tick.
                                       If about Is Nothing Then Return
                                       ' Stopping first keeps a later tick from reading or
                                       ' clicking again.
                                       timer.Stop()
                                       shown = about.lblSoftwareName.Text & "|" & about.lblCompanyName.Text
                                       about.btnOK.PerformClick()
                                   End Sub
            timer.Start()
            ' Because the dialog is modal, this call returns only after the timer has pressed OK,
            ' so shown is set by the assertion.
            f.AboutToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal("Test Planner|Test Company", shown)
    End Sub

    <Fact>
    Sub GetStringOccurencesIgnoresCaseAndDoesNotOverlap()
        ' The form is never shown, so Load does not run and no resources.resx is needed.
        Using f As New Form1
            Assert.Equal(2, f.GetStringOccurences("Abab", "ab"))
            ' "aaaa" gives 2, not 3, because a match is not counted again from inside the previous
            ' one.
            Assert.Equal(2, f.GetStringOccurences("aaaa", "aa"))
        End Using
    End Sub

End Class
