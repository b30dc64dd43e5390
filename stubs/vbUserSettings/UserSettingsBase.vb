' Stand-in for the vbUserSettings library (per-user settings objects), written from what this
' program uses: a settings class inherits UserSettingsBase and declares its settings as public
' members; Save writes them to an XML file in the user's roaming application data, and Restore
' reads them back into a new object of the same class.
Imports System.Xml.Serialization

Namespace vbUserSettings

    Public Enum UserStorageOption
        Roaming
    End Enum

    Public Class UserSettingsException
        Inherits Exception

        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public Class UserSettingsBase

        Private m_storage As UserStorageOption = UserStorageOption.Roaming

        Public Sub New()
        End Sub

        Public Sub New(ByVal storageOption As UserStorageOption)
            m_storage = storageOption
        End Sub

        ' One file per settings class, in a folder named after the class's assembly.
        Private Function FilePath() As String
            Dim folder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
            Return Path.Combine(Path.Combine(folder, [GetType]().Assembly.GetName().Name), [GetType]().FullName & ".xml")
        End Function

        Public Sub Save()
            Dim file As String = FilePath()
            Directory.CreateDirectory(Path.GetDirectoryName(file))
            Using s As New FileStream(file, FileMode.Create)
                Dim xs As New XmlSerializer([GetType]())
                xs.Serialize(s, Me)
            End Using
        End Sub

        ''' <summary>Returns a new settings object holding the saved values.</summary>
        ''' <exception cref="UserSettingsException">No settings were saved, or they cannot be read.</exception>
        Public Function Restore() As UserSettingsBase
            Dim file As String = FilePath()
            If Not IO.File.Exists(file) Then Throw New UserSettingsException("No saved settings: " & file, Nothing)
            Try
                Dim restored As UserSettingsBase
                Using s As New FileStream(file, FileMode.Open, FileAccess.Read)
                    Dim xs As New XmlSerializer([GetType]())
                    restored = CType(xs.Deserialize(s), UserSettingsBase)
                End Using
                restored.m_storage = m_storage
                Return restored
            Catch ex As InvalidOperationException
                Throw New UserSettingsException("Saved settings cannot be read: " & file, ex)
            End Try
        End Function
    End Class

End Namespace
