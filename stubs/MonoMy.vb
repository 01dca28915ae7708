' Stand-ins for members of Mono's My namespace that fail, built in off Windows only.
' - My.Computer.FileSystem: Mono's DeleteFile(file, UIOption, RecycleOption) calls DeleteDirectory
'   and fails on a file. The other members the program calls hand on to Mono's FileSystemProxy.
'   There is no recycle bin here, so the file is deleted.
' - My.Settings: Mono's Upgrade and Reload leave every setting blank, and its Save writes a value
'   it has not changed as an empty string. There are no earlier version's settings to upgrade
'   from here; Reload drops the loaded values so the next read fetches them from the store, and
'   the provider writes each value through its type's converter.
' - My.Computer.Network: Mono's DownloadFile with showUI fails building its progress dialog, so
'   the download runs without it.
Namespace My
    <Configuration.SettingsProvider(GetType(MonoSettingsProvider))>
    Partial Friend NotInheritable Class MySettings
        Public Shadows Sub Upgrade()
        End Sub

        Public Shadows Sub Reload()
            PropertyValues.Clear()
        End Sub
    End Class

    Friend Class MonoSettingsProvider
        Inherits Configuration.LocalFileSettingsProvider

        Public Overrides Sub SetPropertyValues(context As Configuration.SettingsContext, values As Configuration.SettingsPropertyValueCollection)
            Dim written As New Configuration.SettingsPropertyValueCollection
            For Each value As Configuration.SettingsPropertyValue In values
                Dim copy As New Configuration.SettingsPropertyValue(value.Property)
                copy.SerializedValue = ComponentModel.TypeDescriptor.GetConverter(value.Property.PropertyType).ConvertToInvariantString(value.PropertyValue)
                written.Add(copy)
            Next
            MyBase.SetPropertyValues(context, written)
        End Sub
    End Class

    Partial Friend Class MyComputer
        Private ReadOnly _fileSystem As New MonoFileSystem

        Public Shadows ReadOnly Property FileSystem As MonoFileSystem
            Get
                Return _fileSystem
            End Get
        End Property

        Private ReadOnly _network As New MonoNetwork

        Public Shadows ReadOnly Property Network As MonoNetwork
            Get
                Return _network
            End Get
        End Property
    End Class

    Friend Class MonoNetwork
        Public Sub DownloadFile(address As String, destinationFileName As String, userName As String, password As String, showUI As Boolean, connectionTimeout As Integer, overwrite As Boolean)
            Call New Devices.Network().DownloadFile(address, destinationFileName, userName, password, False, connectionTimeout, overwrite)
        End Sub
    End Class

    Friend Class MonoFileSystem
        Public Sub DeleteFile(file As String, showUI As FileIO.UIOption, recycle As FileIO.RecycleOption)
            IO.File.Delete(file)
        End Sub

        Public Sub DeleteFile(file As String)
            FileIO.FileSystem.DeleteFile(file)
        End Sub

        Public Function OpenTextFileWriter(file As String, append As Boolean) As IO.StreamWriter
            Return FileIO.FileSystem.OpenTextFileWriter(file, append)
        End Function

        Public Sub RenameFile(file As String, newName As String)
            FileIO.FileSystem.RenameFile(file, newName)
        End Sub

        Public Function GetFiles(directory As String, searchType As FileIO.SearchOption, ParamArray wildcards As String()) As ObjectModel.ReadOnlyCollection(Of String)
            Return FileIO.FileSystem.GetFiles(directory, searchType, wildcards)
        End Function
    End Class
End Namespace
