Imports Newtonsoft.Json

''' <summary>
''' The program's settings, kept as JSON in SynoTix.json beside the program.
''' </summary>
Public Module Variables

    Public ReadOnly SettingsFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SynoTix.json")

    ''' <summary>
    ''' Loaded from the settings file on first use; the defaults when there is no file yet.
    ''' </summary>
    Public habitat As HabitatSettings = LoadJsonSettings()

    ''' <summary>
    ''' The search patterns of the image files that frmMain.SaveImageFormat knows.
    ''' </summary>
    Public arFileTypes() As String = {"*.bmp", "*.gif", "*.ico", "*.jpg", "*.jpeg", "*.png", "*.tif", "*.tiff", "*.wmf"}

    Public Function LoadJsonSettings() As HabitatSettings
        If Not IO.File.Exists(SettingsFile) Then Return New HabitatSettings
        Return JsonConvert.DeserializeObject(Of HabitatSettings)(IO.File.ReadAllText(SettingsFile))
    End Function

    Public Function SaveJsonSettings() As (Success As Boolean, Message As String)
        Try
            IO.File.WriteAllText(SettingsFile, JsonConvert.SerializeObject(habitat, Formatting.Indented))
            Return (True, "")
        Catch ex As Exception
            Return (False, ex.Message)
        End Try
    End Function

End Module

Public Class HabitatSettings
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
