Imports SynoTix.Variables
Imports Utility.Method

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Works through the forms as the program joins them, on images made in a temporary folder. The
''' settings file is the one beside the test assembly, never the user's, and starts absent.
''' </summary>
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own instance, so every test works in a fresh, randomly named temp folder.
    ''' </summary>
    Private ReadOnly m_sFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())

    ''' <summary>
    ''' Runs before each test: deleting the settings file and reloading resets the shared Settings
    ''' to defaults, so no test sees another's changes.
    ''' </summary>
    Public Sub New()
        IO.Directory.CreateDirectory(m_sFolder)
        IO.File.Delete(SettingsFile)
        Settings = LoadJsonSettings()
    End Sub

    ''' <summary>
    ''' Runs after each test; the recursive delete also removes the out folder and any copies made
    ''' in it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        IO.Directory.Delete(m_sFolder, True)
        IO.File.Delete(SettingsFile)
    End Sub

    Private Function MakeImage(sFileName As String, iWidth As Integer, iHeight As Integer, xFormat As Imaging.ImageFormat) As String
        Dim sPath = IO.Path.Combine(m_sFolder, sFileName)
        Using oImage As New Bitmap(iWidth, iHeight)
            oImage.Save(sPath, xFormat)
        End Using
        Return sPath
    End Function

    Private Shared Function ImageSize(sPath As String) As Size
        ' Reading the bytes first leaves no handle open on the file, so Dispose can still delete
        ' it.
        Using oImage = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(sPath)))
            Return oImage.Size
        End Using
    End Function

    ''' <summary>
    ''' Shows the main form over the settings in Variables.Settings, fills the size boxes and clicks Resize.
    ''' </summary>
    Private Shared Function ClickResize(sWidth As String, sHeight As String, bConstrain As Boolean) As frmMain
        ' The caller owns and disposes the returned form; showing it first lets it load before the
        ' boxes are set, so Resize sees these values.
        Dim oForm As New frmMain
        oForm.Show()
        oForm.txtWidth.Text = sWidth
        oForm.txtHeight.Text = sHeight
        oForm.chkProportions.Checked = bConstrain
        oForm.btnResize.PerformClick()
        Return oForm
    End Function

    <Fact>
    Public Sub MainFormLoadsWithTitleAndButtonImages()
        Using oForm As New frmMain
            oForm.Show()
            ' GetPackageID joins the assembly name and version with a space, so the title must
            ' begin with the name and a space.
            Assert.StartsWith("SynoTix ", oForm.Text)
            Assert.Equal(GetPackageID(), oForm.Text)
            For Each oButton In {oForm.btnSelectImageFolder, oForm.btnSelectCopyToFolder, oForm.btnAbout, oForm.btnReset, oForm.btnResize, oForm.btnClose}
                Assert.NotNull(oButton.Image)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ChangedOptionsAreSavedToTheFile()
        Using oForm As New frmMain
            oForm.Show()
            oForm.chkCopyImages.Checked = True
            oForm.txtWidth.Text = "abc"
            ' Moving focus to the height box takes it from the width box; the test expects text
            ' holding no number to be cleared then.
            oForm.txtWidth.Focus()
            oForm.txtHeight.Focus()
            Assert.Equal("", oForm.txtWidth.Text)
        End Using
        ' Reads the file afresh rather than Settings, so this checks what the form wrote, not only
        ' what it holds.
        Dim oSaved = LoadJsonSettings().General
        Assert.True(oSaved.CopyNotOverwrite)
        Assert.Equal("", oSaved.ImageWidth)
    End Sub

    <Fact>
    Public Sub FormShowsSavedSettingsAndTheFolderImages()
        MakeImage("a.png", 4, 4, Imaging.ImageFormat.Png)
        With Settings.General
            .PreviousFileDirectory = m_sFolder
            .CopyNotOverwrite = True
            .CopyToDirectory = m_sFolder
            .ImageQuality = Quality.High
            .ImageWidth = "640"
            .ImageHeight = "480"
            .ConstrainDimensions = False
        End With
        ' Reloading replaces Settings with a new object built from the JSON, so the form sees only
        ' values that survived the round trip.
        Assert.True(SaveJsonSettings().Success)
        ' As the next run of the program starts.
        Settings = LoadJsonSettings()

        Using oForm As New frmMain
            oForm.Show()
            Assert.Equal({"a.png"}, oForm.lstImages.Items.Cast(Of String)())
            Assert.True(oForm.chkCopyImages.Checked)
            Assert.True(oForm.btnSelectCopyToFolder.Enabled)
            Assert.Equal(m_sFolder, oForm.txtCopyTo.Text)
            Assert.True(oForm.optHigh.Checked)
            Assert.Equal("640", oForm.txtWidth.Text)
            Assert.Equal("480", oForm.txtHeight.Text)
            Assert.False(oForm.chkProportions.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub SaveReportsASettingsFileThatCannotBeWritten()
        ' A folder at the settings path makes the write throw, so SaveJsonSettings returns from
        ' its catch; Finally removes it because File.Delete in Dispose throws on a folder.
        IO.Directory.CreateDirectory(SettingsFile)
        Try
            Dim oResponse = SaveJsonSettings()
            Assert.False(oResponse.Success)
            Assert.NotEmpty(oResponse.Message)
        Finally
            IO.Directory.Delete(SettingsFile)
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsNameAndVersionAndOkClosesIt()
        Using oAbout As New frmAbout
            oAbout.Show()
            Assert.Equal(GetPackageID(), oAbout.lblPackageID.Text)
            oAbout.btnOK.PerformClick()
            ' The Using then disposes the form a second time, which has no further effect.
            Assert.True(oAbout.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub ResizeKeepsProportionsAndCopiesIntoTheCopyFolder()
        Dim sWide = MakeImage("wide.png", 200, 100, Imaging.ImageFormat.Png)
        Dim sTall = MakeImage("tall.jpg", 100, 200, Imaging.ImageFormat.Jpeg)
        Dim sCopyTo = IO.Directory.CreateDirectory(IO.Path.Combine(m_sFolder, "out")).FullName
        Settings.General.PreviousFileDirectory = m_sFolder
        Settings.General.CopyNotOverwrite = True
        Settings.General.CopyToDirectory = sCopyTo

        ' With proportions kept in a 50 by 50 box, 200x100 scales by 50/200 to 50x25 and 100x200
        ' by 50/200 to 25x50.
        Using oForm = ClickResize("50", "50", True)
            Assert.Equal(New Size(50, 25), ImageSize(IO.Path.Combine(sCopyTo, "wide.png")))
            Assert.Equal(New Size(25, 50), ImageSize(IO.Path.Combine(sCopyTo, "tall.jpg")))
            ' In copy mode the originals keep their sizes, and each copy keeps its name and format
            ' in the copy folder.
            Assert.Equal(New Size(200, 100), ImageSize(sWide))
            Assert.Equal(New Size(100, 200), ImageSize(sTall))
            ' The test expects one progress step per image, so two images leave the bar at 2.
            Assert.Equal(2, oForm.prgStatus.Value)
            Assert.True(oForm.btnSelectCopyToFolder.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ResizeWithoutProportionsKeepsABlankSideAndOverwrites()
        ' CopyNotOverwrite is still false from the constructor's reset, so the resize writes over
        ' this file.
        Dim sImage = MakeImage("photo.bmp", 200, 100, Imaging.ImageFormat.Bmp)
        Settings.General.PreviousFileDirectory = m_sFolder

        Using oForm = ClickResize("40", "", False)
            ' Without proportions a blank height box leaves the height at its original 100 while
            ' the width becomes 40.
            Assert.Equal(New Size(40, 100), ImageSize(sImage))
            Assert.Contains("1 images resized", oForm.lblStatus.Text)
            Assert.False(oForm.btnSelectCopyToFolder.Enabled)
        End Using
    End Sub

End Class
