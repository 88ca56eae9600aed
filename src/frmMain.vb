' Main window of an image resizer: it lists the image files of a chosen folder, then resizes each
' one to a width and/or height and writes it back in place or into a copy folder. Options are read
' from Settings.General when the form loads, and most option changes write back to
' Settings.General and call SaveJsonSettings at once. Setting controls during load would fire
' their change handlers, so m_bFormLoading makes those handlers return early until loading ends.
' Resizing reads file names from lstImages but joins them to
' Settings.General.PreviousFileDirectory, so the list and that setting must point at the same
' folder.
Imports SynoTix.Variables
Imports Utility.Method

Public Class frmMain

    ''' <summary>
    ''' True only while frmMain_Load copies settings into controls; each change handler checks it so
    ''' those assignments are not saved straight back.
    ''' </summary>
    Private m_bFormLoading As Boolean = False

    Public Sub New()
        InitializeComponent()
        ' Resize is wired here instead of with a Handles clause; adding a Handles clause as well
        ' would run the resize twice per click.
        AddHandler btnResize.Click, AddressOf btnResize_Click
    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Set before any control is touched, because checking chkCopyImages, chkProportions or
            ' a quality button fires its CheckedChanged handler.
            Me.m_bFormLoading = True

            Me.Text = GetPackageID()
            With Settings.General

                ' Fills the list before the other options, using the folder saved last time.
                FillListBoxWithImages(.PreviousFileDirectory)

                Me.chkCopyImages.Checked = .CopyNotOverwrite
                Me.txtCopyTo.Text = .CopyToDirectory
                ' The copy-to folder button is only usable while copying is chosen;
                ' DisableControls keeps the same rule.
                Me.btnSelectCopyToFolder.Enabled = Me.chkCopyImages.Checked

                SetQualityLevel(.ImageQuality)

                Me.txtWidth.Text = .ImageWidth
                Me.txtHeight.Text = .ImageHeight
                Me.chkProportions.Checked = .ConstrainDimensions

            End With 'Settings.General
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' Cleared in Finally so the handlers work again even if loading failed partway.
            m_bFormLoading = False
        End Try
    End Sub

    Private Sub btnSelectImageFolder_Click(sender As Object, e As EventArgs) Handles btnSelectImageFolder.Click
        Try
            With fbdImages
                .Description = "Select the folder with images to resize"
                .RootFolder = Environment.SpecialFolder.MyComputer
                .SelectedPath = Settings.General.PreviousFileDirectory
                .ShowNewFolderButton = False

                If .ShowDialog() = DialogResult.OK Then
                    If .SelectedPath.ToUpper = "C:\" Then Throw New Exception("You cannot work with the root of C:")

                    Settings.General.PreviousFileDirectory = .SelectedPath

                    ' The new path is already stored in Settings.General. If saving fails, the list
                    ' keeps the old folder's files.
                    Dim oResponse = SaveJsonSettings()
                    If Not oResponse.Success Then Throw New Exception(oResponse.Message)

                    ' The list is refilled only after the new folder has been saved, so the listed
                    ' names match the folder that resizing will read from.
                    FillListBoxWithImages(.SelectedPath)

                End If
            End With 'fbdImages
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnSelectCopyToFolder_Click(sender As Object, e As EventArgs) Handles btnSelectCopyToFolder.Click
        Try
            With fbdCopyTo
                .Description = "Select the folder the images will be copied into"
                .RootFolder = Environment.SpecialFolder.MyComputer
                .SelectedPath = Settings.General.CopyToDirectory
                .ShowNewFolderButton = False

                If .ShowDialog() = DialogResult.OK Then
                    If .SelectedPath.ToUpper = "C:\" Then Throw New Exception("You cannot work with the root of C:")

                    Settings.General.CopyToDirectory = .SelectedPath

                    Dim oResponse = SaveJsonSettings()
                    If Not oResponse.Success Then Throw New Exception(oResponse.Message)

                    ' The text box is updated last, so a failed save leaves the old path on
                    ' screen.
                    Me.txtCopyTo.Text = .SelectedPath

                End If
            End With 'fbdCopyTo
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnAbout_Click(sender As Object, e As EventArgs) Handles btnAbout.Click
        With New frmAbout
            .ShowDialog(Me)
            ' The dialog is disposed explicitly because ShowDialog does not dispose the form when
            ' it closes.
            .Dispose()
        End With 'New frmAbout
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Try
            Dim iResponse = MessageBox.Show(Me, "Are you sure you want to reset the form to the original (blank) settings?", "Verify", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Answering No raises "Operation cancelled." into the error box below, and nothing is
            ' cleared.
            If iResponse <> DialogResult.Yes Then Throw New Exception("Operation cancelled.")

            Me.lstImages.Items.Clear()
            Me.txtWidth.Text = ""
            Me.txtHeight.Text = ""
            ' These check box and quality assignments fire their CheckedChanged handlers, so their
            ' new values are saved; the list and size boxes are cleared only on screen and
            ' Settings.General keeps the old folder and sizes.
            Me.chkProportions.Checked = True
            Me.chkCopyImages.Checked = False
            Me.txtCopyTo.Text = ""
            Me.ToolTip1.SetToolTip(Me.lstImages, "")

            SetQualityLevel(Quality.Medium)

            ' Beep() only signals that the reset finished.
            Beep()

        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnResize_Click(sender As Object, e As EventArgs)
        Try
            If Me.lstImages.Items.Count = 0 Then Throw New Exception("There are no images to resize. Select a folder with images first.")

            ' Blank, or anything not above zero, means not given.
            Dim iWidth = CInteger(Me.txtWidth.Text)
            Dim iHeight = CInteger(Me.txtHeight.Text)
            ' At least one of width or height must be positive; the other may be left blank.
            If iWidth <= 0 AndAlso iHeight <= 0 Then Throw New Exception("Enter a width, a height or both.")

            Dim sSourceDirectory = Settings.General.PreviousFileDirectory
            ' Without copying, each image is saved over its source file.
            Dim sTargetDirectory = sSourceDirectory
            If Me.chkCopyImages.Checked Then
                ' The copy folder is checked at run time, not just when it was chosen, because the
                ' text box may hold a stale path.
                If Not VerifyDirectory(Me.txtCopyTo.Text) Then Throw New Exception("Select an existing folder to copy the images into.")
                sTargetDirectory = Me.txtCopyTo.Text
            End If

            Dim xQuality = DetermineQualityLevel()
            Dim iCount = Me.lstImages.Items.Count

            DisableControls(True)
            ' Maximum is set before the loop so ShowProgress can report "3 of 10" while
            ' prgStatus.Value runs from 1 to iCount.
            Me.prgStatus.Maximum = iCount

            For iImage = 1 To iCount
                Dim sFileName = CStr(Me.lstImages.Items(iImage - 1))
                ShowProgress(iImage, "Resizing " & sFileName)

                ' Read the whole file and release it, so the original can be overwritten.
                Using oOriginal = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(IO.Path.Combine(sSourceDirectory, sFileName))))
                    ' Without constraint, a blank side keeps its original size: with 800 wide and
                    ' height blank, a 1600x1200 image becomes 800x1200.
                    Dim iNewWidth = If(iWidth > 0, iWidth, oOriginal.Width)
                    Dim iNewHeight = If(iHeight > 0, iHeight, oOriginal.Height)

                    If Me.chkProportions.Checked Then
                        ' Fit within the sizes given; a blank one does not limit the scale.
                        Dim dScale = Math.Min(If(iWidth > 0, iWidth / oOriginal.Width, Double.MaxValue), If(iHeight > 0, iHeight / oOriginal.Height, Double.MaxValue))
                        ' Math.Max keeps each side at least one pixel, since a very small scale
                        ' can round to zero and a zero-sized Bitmap cannot be created.
                        iNewWidth = Math.Max(1, CInt(Math.Round(oOriginal.Width * dScale)))
                        iNewHeight = Math.Max(1, CInt(Math.Round(oOriginal.Height * dScale)))
                    End If

                    Using oResized As New Bitmap(iNewWidth, iNewHeight)
                        Using oGraphics = Graphics.FromImage(oResized)
                            ' Medium and any other value fall to Case Else, giving bilinear
                            ' drawing.
                            Select Case xQuality
                                Case Quality.Low
                                    oGraphics.InterpolationMode = Drawing2D.InterpolationMode.NearestNeighbor
                                    oGraphics.SmoothingMode = Drawing2D.SmoothingMode.HighSpeed
                                Case Quality.High
                                    oGraphics.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                                    oGraphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
                                Case Else
                                    oGraphics.InterpolationMode = Drawing2D.InterpolationMode.Bilinear
                                    oGraphics.SmoothingMode = Drawing2D.SmoothingMode.Default
                            End Select
                            oGraphics.DrawImage(oOriginal, 0, 0, iNewWidth, iNewHeight)
                        End Using 'oGraphics

                        ' The file keeps its name and the format is picked from its extension; a
                        ' same-named file in the target folder is overwritten.
                        oResized.Save(IO.Path.Combine(sTargetDirectory, sFileName), SaveImageFormat(IO.Path.GetExtension(sFileName)))
                    End Using 'oResized
                End Using 'oOriginal
            Next

            Me.lblStatus.Text = String.Format("Done: {0} images resized", iCount)

        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' Runs after success and after errors alike, so the form is never left disabled; it
            ' also runs after checks that failed before the controls were disabled.
            DisableControls(False)
        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub chkCopyImages_CheckedChanged(sender As Object, e As EventArgs) Handles chkCopyImages.CheckedChanged
        Try
            If m_bFormLoading Then Return

            Me.btnSelectCopyToFolder.Enabled = Me.chkCopyImages.Checked

            ' CopyNotOverwrite is the setting name for the copy-instead-of-overwrite choice.
            Settings.General.CopyNotOverwrite = Me.chkCopyImages.Checked

            Dim oResponse = SaveJsonSettings()
            If Not oResponse.Success Then Throw New Exception(oResponse.Message)

        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ImageQualityRadioButtons_CheckedChanged(sender As Object, e As EventArgs) Handles optLow.CheckedChanged, optMedium.CheckedChanged, optHigh.CheckedChanged
        Try
            If m_bFormLoading Then Return

            ' Each radio change fires for both the button being unchecked and the one being
            ' checked, so this may save twice; only the checked button sets the value.
            If Me.optLow.Checked Then Settings.General.ImageQuality = Quality.Low
            If Me.optMedium.Checked Then Settings.General.ImageQuality = Quality.Medium
            If Me.optHigh.Checked Then Settings.General.ImageQuality = Quality.High

            Dim oResponse = SaveJsonSettings()
            If Not oResponse.Success Then Throw New Exception(oResponse.Message)

        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub chkProportions_CheckedChanged(sender As Object, e As EventArgs) Handles chkProportions.CheckedChanged
        Try
            If m_bFormLoading Then Return

            Settings.General.ConstrainDimensions = Me.chkProportions.Checked

            Dim oResponse = SaveJsonSettings()
            If Not oResponse.Success Then Throw New Exception(oResponse.Message)

        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub txtWidth_Leave(sender As Object, e As EventArgs) Handles txtWidth.Leave
        Try
            If m_bFormLoading Then Return

            Dim iWidth = CInteger(Me.txtWidth.Text)
            ' Normalises the box: a positive value is rewritten as plain digits and anything else
            ' becomes blank, so "0" turns into "".
            If iWidth > 0 Then Me.txtWidth.Text = iWidth.ToString Else Me.txtWidth.Text = ""

            ' The width is stored as the normalised text, and frmMain_Load puts it straight back
            ' into the box.
            Settings.General.ImageWidth = Me.txtWidth.Text

            Dim oResponse = SaveJsonSettings()
            If Not oResponse.Success Then Throw New Exception(oResponse.Message)

        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub txtHeight_Leave(sender As Object, e As EventArgs) Handles txtHeight.Leave
        Try
            If m_bFormLoading Then Return

            Dim iHeight = CInteger(Me.txtHeight.Text)
            ' Same normalisation as the width box: a positive value becomes plain digits, anything
            ' else blank.
            If iHeight > 0 Then Me.txtHeight.Text = iHeight.ToString Else Me.txtHeight.Text = ""

            ' Only leaving the box saves the height, so a value typed and resized without leaving
            ' the box is used but not yet saved.
            Settings.General.ImageHeight = Me.txtHeight.Text

            Dim oResponse = SaveJsonSettings()
            If Not oResponse.Success Then Throw New Exception(oResponse.Message)

        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

#Region "Methods"

    Private Sub ShowProgress(iCurrentRecord As Integer, sMessage As String)
        lblStatus.Text = sMessage
        lblProgress.Text = String.Format("{0} of {1}", iCurrentRecord, prgStatus.Maximum)
        prgStatus.Value = iCurrentRecord
        ' DoEvents lets the labels and bar repaint during the loop, which would otherwise hold the
        ' UI thread until every image is done.
        DoEvents()
    End Sub

    Private Sub FillListBoxWithImages(sDirectory As String)
        Try
            'Verify that we can work with the directory
            If Not VerifyDirectory(sDirectory) Then Return

            'Clear the list
            Me.lstImages.Items.Clear()
            Dim dirImages = New IO.DirectoryInfo(sDirectory)

            'Grab all the files
            For iLevel = 0 To UBound(Variables.arFileTypes)
                For Each filInfo As IO.FileInfo In dirImages.GetFiles(Variables.arFileTypes(iLevel))
                    'Add the file to the list
                    Me.lstImages.Items.Add(filInfo.Name)
                Next
            Next

            'Set the tooltip
            ToolTip1.SetToolTip(lstImages, "Images from folder:  " & sDirectory)
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub SetQualityLevel(xQuality As Quality)
        ' Set our radio button
        Select Case xQuality
            Case Quality.Low
                Me.optLow.Checked = True
            Case Quality.Medium
                Me.optMedium.Checked = True
            Case Quality.High
                Me.optHigh.Checked = True
            ' Any unknown value shows as Medium, the same default that btnReset_Click applies.
            Case Else
                Me.optMedium.Checked = True
        End Select
    End Sub

    Private Function DetermineQualityLevel() As Quality
        ' Low is only the result when no button is checked; otherwise the checked button wins.
        Dim iResponse As Quality = Quality.Low

        'Lets get our quality level
        If Me.optLow.Checked Then iResponse = Quality.Low
        If Me.optMedium.Checked Then iResponse = Quality.Medium
        If Me.optHigh.Checked Then iResponse = Quality.High

        DetermineQualityLevel = iResponse
    End Function

    Public Function SaveImageFormat(sExtension As String) As Imaging.ImageFormat
        ' BMP
        ' GIF
        ' ICON
        ' JPG 
        ' JPEG
        ' PNG
        ' TIF
        ' TIFF
        ' WMF

        sExtension = sExtension.ToLower

        'Do an "IF" solution rather than a "Select Case" solution
        If sExtension = ".bmp" Then
            SaveImageFormat = System.Drawing.Imaging.ImageFormat.Bmp
        ElseIf sExtension = ".gif" Then
            SaveImageFormat = System.Drawing.Imaging.ImageFormat.Gif
        ElseIf sExtension = ".ico" Then
            SaveImageFormat = System.Drawing.Imaging.ImageFormat.Icon
        ElseIf sExtension = ".jpg" Or sExtension = ".jpeg" Then
            SaveImageFormat = System.Drawing.Imaging.ImageFormat.Jpeg
        ElseIf sExtension = ".png" Then
            SaveImageFormat = System.Drawing.Imaging.ImageFormat.Png
        ElseIf sExtension = ".tif" Or sExtension = ".tiff" Then
            SaveImageFormat = System.Drawing.Imaging.ImageFormat.Tiff
        ElseIf sExtension = ".wmf" Then
            SaveImageFormat = System.Drawing.Imaging.ImageFormat.Wmf
        Else
            ' An unknown extension is saved as JPEG data under the original name.
            SaveImageFormat = System.Drawing.Imaging.ImageFormat.Jpeg
        End If

    End Function

    Private Sub DisableControls(bDisabled As Boolean)
        'Disable all of our controls
        Me.fraQuality.Enabled = Not bDisabled
        Me.fraSize.Enabled = Not bDisabled
        Me.chkCopyImages.Enabled = Not bDisabled
        Me.btnReset.Enabled = Not bDisabled
        Me.btnAbout.Enabled = Not bDisabled
        Me.btnSelectImageFolder.Enabled = Not bDisabled
        ' The copy-to folder button returns only when copying is checked, matching frmMain_Load
        ' and chkCopyImages_CheckedChanged.
        Me.btnSelectCopyToFolder.Enabled = Not bDisabled AndAlso Me.chkCopyImages.Checked
        Me.btnResize.Enabled = Not bDisabled
        Me.btnClose.Enabled = Not bDisabled
    End Sub

#End Region

End Class
