' Builds a planner window whose title, company name and optional ad images come from a
' Resources.resx file beside the program. It keeps its data in a "Product Planner" folder under
' common application data. Load reads the resx, places and sizes the panel and ads, then restores
' the five answers from Settings.resx; closing writes them back. The calculate button joins each
' question label with its trimmed answer into a script shown in a second window.
Imports System.IO

Public Class Form1

    Dim blnZalnezoMachine As Boolean
    ''' <summary>
    ''' The three ad links are read from the resx at load and opened by the matching picture's click
    ''' handler.
    ''' </summary>
    Dim strGLOBAL_BottomAdLink As String
    Dim strGLOBAL_LeftAdLink As String
    Dim strGLOBAL_RightAdLink As String
    Dim strCompanyName As String

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Example.txt and Settings.resx are both kept in this folder, so it is created before
        ' anything reads or writes there.
        modFunctions.strProgramDataFolder = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Product Planner"

        If (Not System.IO.Directory.Exists(strProgramDataFolder)) Then
            System.IO.Directory.CreateDirectory(strProgramDataFolder)
        End If

        blnZalnezoMachine = Directory.Exists("C:\Users\jdoe\Documents\Visual Studio 2017\Projects\SAMPLE PROJECT")

        Dim resources As System.Resources.ResXResourceSet = Nothing
        Dim chkInsertBottomAd As Boolean
        Dim chkInsertLeftAd As Boolean
        Dim chkInsertRightAd As Boolean

        If File.Exists("resources.resx") Then

            resources = New System.Resources.ResXResourceSet("Resources.resx")

            Dim txtName As String = resources.GetString("txtName")
            strCompanyName = resources.GetString("txtCompanyName")
            ' Each flag is converted implicitly from the stored object; a missing key gives
            ' Nothing, which becomes False and hides that ad.
            chkInsertBottomAd = resources.GetObject("chkInsertBottomAd")
            strGLOBAL_BottomAdLink = resources.GetString("txtAdLink728x90")
            chkInsertLeftAd = resources.GetObject("chkInsertLeftAd")
            chkInsertRightAd = resources.GetObject("chkInsertRightAd")
            strGLOBAL_LeftAdLink = resources.GetString("txtAdLink160x600_LEFT")
            strGLOBAL_RightAdLink = resources.GetString("txtAdLink160x600_RIGHT")
            ' The resx name becomes the window title, which the About box later shows as the
            ' software name.
            Me.Text = txtName

            ' A failed delete is ignored. The extraction below opens the file with
            ' FileMode.Create, which truncates any existing copy, so a fresh Example.txt is
            ' written on every start.
            If System.IO.File.Exists(strProgramDataFolder & "\Example.txt") Then
                Try
                    System.IO.File.Delete(strProgramDataFolder & "\Example.txt")
                Catch
                End Try
            End If
            ExtractFileFromResource("Product_Planner.Example.txt", strProgramDataFolder & "\Example.txt")
        Else
            MsgBox("Required RESX file is missing. The software will close.", vbOKOnly, "Error")
            modFunctions.KillApp()
        End If

        ' Images are looked up case-insensitively in the same resx set loaded above.
        If chkInsertBottomAd Then
            picBottomAd.Visible = True
            picBottomAd.Image = resources.GetObject("bottom_png", True)
        Else
            picBottomAd.Visible = False
        End If
        If chkInsertLeftAd Then
            picLeftAd.Visible = True
            picLeftAd.Image = resources.GetObject("left_png", True)
        Else
            picLeftAd.Visible = False
        End If
        If chkInsertRightAd Then
            picRightAd.Visible = True
            picRightAd.Image = resources.GetObject("right_png", True)
        Else
            picRightAd.Visible = False
        End If

        ' One branch per combination of the three flags moves the panel and ads and resizes the
        ' window. With all three ads shown, the designer layout is kept unchanged.
        If Not chkInsertLeftAd And Not chkInsertRightAd And Not chkInsertBottomAd Then

            pnlMain.Top = 30
            pnlMain.Left = 0

            ' With no ads, the window fits the panel's width, plus 75 for height.
            Me.Width = pnlMain.Width
            Me.Height = pnlMain.Height + 75

        ElseIf Not chkInsertLeftAd And Not chkInsertRightAd And chkInsertBottomAd Then

            pnlMain.Left = 0

            picBottomAd.Left = 10

            Me.Width = picBottomAd.Width + 35

        ElseIf chkInsertLeftAd And Not chkInsertRightAd And chkInsertBottomAd Then

            ' Width stops 15 past where the right ad begins, so the hidden right column is cut
            ' off.
            Me.Width = picRightAd.Left + 15

        ElseIf chkInsertLeftAd And Not chkInsertRightAd And Not chkInsertBottomAd Then

            pnlMain.Top = 50

            Me.Width = picRightAd.Left
            Me.Height = picLeftAd.Top + picLeftAd.Height + 50 'LEFT AD HEIGHT 600

        ElseIf Not chkInsertLeftAd And chkInsertRightAd And Not chkInsertBottomAd Then

            pnlMain.Top = 50
            pnlMain.Left = 0

            ' The right ad is moved 15 past the panel's right edge. The window width then adds the
            ' panel, a 15 gap, the ad, and another 25. For example, a 500 panel and a 160 ad give
            ' 700.
            picRightAd.Left = pnlMain.Left + pnlMain.Width + 15

            Me.Width = pnlMain.Width + 15 + picRightAd.Width + 15 + 10
            ' The left ad's top and height serve as the height reference here, although that ad is
            ' hidden.
            Me.Height = picLeftAd.Top + picLeftAd.Height + 50 'RIGHT AD HEIGHT 600

        ElseIf Not chkInsertLeftAd And chkInsertRightAd And chkInsertBottomAd Then

            pnlMain.Left = 10

            picRightAd.Left = pnlMain.Left + pnlMain.Width + 10

            picBottomAd.Left = 10

            Me.Width = picBottomAd.Width + 15 + picRightAd.Width + 15 + 15

        ElseIf chkInsertLeftAd And chkInsertRightAd And Not chkInsertBottomAd Then

            pnlMain.Top = 50

        ElseIf chkInsertLeftAd And chkInsertRightAd And chkInsertBottomAd Then

        End If

        RestoreSettings()

    End Sub

    Private Sub SaveSettings()

        ' The five answers are kept beside Example.txt, each under the name of its box.
        Using writer As New System.Resources.ResXResourceWriter(strProgramDataFolder & "\Settings.resx")
            ' Each box's Name is its key, so RestoreSettings must use the same boxes; renaming a
            ' box loses its saved text.
            For Each txtAnswer As TextBox In {txtWhatProblems, txtSellingProposition, txtWhatFeatures, txtWhatBenefits, txtIrresistibleOffer}
                writer.AddResource(txtAnswer.Name, txtAnswer.Text)
            Next
        End Using

    End Sub

    Private Sub RestoreSettings()

        ' On the first start there is no settings file yet and the boxes stay empty.
        If File.Exists(strProgramDataFolder & "\Settings.resx") Then
            Using settings As New System.Resources.ResXResourceSet(strProgramDataFolder & "\Settings.resx")
                For Each txtAnswer As TextBox In {txtWhatProblems, txtSellingProposition, txtWhatFeatures, txtWhatBenefits, txtIrresistibleOffer}
                    ' A key that is not in the file returns Nothing, which leaves that box empty.
                    txtAnswer.Text = settings.GetString(txtAnswer.Name)
                Next
            End Using
        End If

    End Sub

    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click

        Dim frmShowScript As New frmDisplayScript

        frmShowScript.txtScript.Text = lblWhatProblems.Text & vbCrLf & vbCrLf &
                                       txtWhatProblems.Text.Trim() & vbCrLf & vbCrLf &
                                        lblSellingProposition.Text & vbCrLf & vbCrLf &
                                        txtSellingProposition.Text.Trim() & vbCrLf & vbCrLf &
                                        lblWhatFeatures.Text & vbCrLf & vbCrLf &
                                        txtWhatFeatures.Text.Trim() & vbCrLf & vbCrLf &
                                        lblWhatBenefits.Text & vbCrLf & vbCrLf &
                                        txtWhatBenefits.Text.Trim() & vbCrLf & vbCrLf &
                                        lblIrresistibleOffer.Text & vbCrLf & vbCrLf &
                                        txtIrresistibleOffer.Text.Trim()

        ' An empty answer leaves four line breaks between two labels, and this collapses them to
        ' two. For example, "Label" followed by four CrLf and then "Next" becomes "Label", two
        ' CrLf, "Next".
        frmShowScript.txtScript.Text = Replace(frmShowScript.txtScript.Text, vbCrLf & vbCrLf & vbCrLf & vbCrLf, vbCrLf & vbCrLf)

        frmShowScript.Show()

    End Sub

    ''' <summary>
    ''' Counts non-overlapping matches regardless of case. The search resumes just past each hit.
    ''' For example, "abABab" with "ab" finds matches at 0, 2 and 4, giving 3.
    ''' </summary>
    Function GetStringOccurences(ByVal sInputStr As String, ByVal sSrchString As String) As Integer
        Dim lPos, lCount As Integer
        Do
            lPos = LCase(sInputStr).IndexOf(LCase(sSrchString), lPos)
            If lPos <> -1 Then
                lCount += 1
                lPos += sSrchString.Length
            End If
        Loop Until lPos = -1
        Return lCount
    End Function

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Answers are saved before KillApp runs so they survive the shutdown.
        SaveSettings()
        modFunctions.KillApp()
    End Sub

    Private Sub PicLeftAd_Click(sender As Object, e As EventArgs) Handles picLeftAd.Click
        ' The link text is passed to the shell, which opens it with its default handler.
        Process.Start(strGLOBAL_LeftAdLink)
    End Sub

    Private Sub PicBottomAd_Click(sender As Object, e As EventArgs) Handles picBottomAd.Click
        Process.Start(strGLOBAL_BottomAdLink)
    End Sub

    Private Sub PicRightAd_Click(sender As Object, e As EventArgs) Handles picRightAd.Click
        Process.Start(strGLOBAL_RightAdLink)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        Dim frmShowAbout As New frmAbout
        frmShowAbout.strCompanyName = strCompanyName
        frmShowAbout.strSoftwareName = Me.Text
        frmShowAbout.ShowDialog()
    End Sub

    Public Sub ExtractFileFromResource(ByVal resourceName As String, ByVal strDestinationFilename As String)
        ' The name must match the embedded manifest resource exactly, including its namespace
        ' prefix.
        Using s As Stream = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(resourceName)
            Using fs As New FileStream(strDestinationFilename, FileMode.Create, FileAccess.Write)
                s.CopyTo(fs)
            End Using
        End Using
    End Sub

    Private Sub ExampleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExampleToolStripMenuItem.Click
        ' This opens the copy extracted at load with the shell's default handler for .txt files.
        Process.Start(strProgramDataFolder & "\Example.txt")
    End Sub
End Class
