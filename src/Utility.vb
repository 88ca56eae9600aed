Namespace Global.Utility

    Public Module Method

        ''' <summary>
        ''' The program's product name and version, for example "SynoTix 1.0.0.0".
        ''' </summary>
        Public Function GetPackageID() As String
            With Reflection.Assembly.GetExecutingAssembly().GetName()
                Return .Name & " " & .Version.ToString()
            End With
        End Function

        ''' <summary>
        ''' The whole number that the text holds; 0 when it is empty or holds no number.
        ''' </summary>
        Public Function CInteger(sText As String) As Integer
            Dim iValue As Integer
            Integer.TryParse(sText, iValue)
            Return iValue
        End Function

        ''' <summary>
        ''' True when a path is given and that folder exists.
        ''' </summary>
        Public Function VerifyDirectory(sDirectory As String) As Boolean
            Return IO.Directory.Exists(sDirectory)
        End Function

        Public Sub DoEvents()
            Application.DoEvents()
        End Sub

    End Module

End Namespace
