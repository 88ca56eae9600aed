Imports Newtonsoft.Json

''' <summary>
''' The program's settings, kept as JSON in SynoTix.json beside the program.
''' </summary>
Public Module Variables

    Public ReadOnly SettingsFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SynoTix.json")

    ''' <summary>
    ''' Loaded from the settings file on first use; the defaults when there is no file yet.
    ''' </summary>
    Public Settings As ProgramSettings = LoadJsonSettings()

    ''' <summary>
    ''' The search patterns of the image files that frmMain.SaveImageFormat knows.
    ''' </summary>
    Public arFileTypes() As String = {"*.bmp", "*.gif", "*.ico", "*.jpg", "*.jpeg", "*.png", "*.tif", "*.tiff", "*.wmf"}

    Public Function LoadJsonSettings() As ProgramSettings
        If Not IO.File.Exists(SettingsFile) Then Return New ProgramSettings
        Return JsonConvert.DeserializeObject(Of ProgramSettings)(IO.File.ReadAllText(SettingsFile))
    End Function

    Public Function SaveJsonSettings() As (Success As Boolean, Message As String)
        Try
            IO.File.WriteAllText(SettingsFile, JsonConvert.SerializeObject(Settings, Formatting.Indented))
            Return (True, "")
        Catch ex As Exception
            Return (False, ex.Message)
        End Try
    End Function

End Module

Public Class ProgramSettings
    Public Property General As New GeneralSettings
End Class

Public Class GeneralSettings
    Public Property PreviousFileDirectory As String = ""
    Public Property CopyNotOverwrite As Boolean = False
    Public Property CopyToDirectory As String = ""
    Public Property ImageQuality As Quality = Quality.Medium
    Public Property ImageWidth As String = ""
    Public Property ImageHeight As String = ""
    Public Property ConstrainDimensions As Boolean = True
End Class
