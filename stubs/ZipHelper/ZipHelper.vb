' Stand-in for KellermanSoftware.SharpZipWrapper.ZipHelper, which can't be had here: the two members the
' program calls (backup and restore of the database and attachment folders), handed on to System.IO.Compression.
Imports System.IO
Imports System.IO.Compression

Namespace KellermanSoftware.SharpZipWrapper

    Public Class ZipHelper

        ''' <summary>
        ''' Adds the files of Folder that match Pattern (and of its subfolders when Recurse) to ZipFileName,
        ''' named by their path below Folder; the archive is made when missing, and an entry of the same
        ''' name is replaced. The archive itself is never added, even when it lies inside Folder.
        ''' </summary>
        Public Sub AddFilesToZip(ByVal ZipFileName As String, ByVal Folder As String, ByVal Pattern As String, ByVal Recurse As Boolean, ByVal Password As String)
            wp_CheckPassword(Password)
            Dim ls_Root As String = Path.GetFullPath(Folder).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
            Dim ls_Zip As String = Path.GetFullPath(ZipFileName)
            Dim ls_Files() As String = Directory.GetFiles(ls_Root, Pattern, If(Recurse, SearchOption.AllDirectories, SearchOption.TopDirectoryOnly))
            Using lo_Archive As ZipArchive = ZipFile.Open(ls_Zip, ZipArchiveMode.Update)
                For Each ls_File As String In ls_Files
                    If String.Equals(Path.GetFullPath(ls_File), ls_Zip, StringComparison.OrdinalIgnoreCase) Then Continue For
                    Dim ls_Name As String = ls_File.Substring(ls_Root.Length).Replace(Path.DirectorySeparatorChar, "/"c)
                    Dim lo_Old As ZipArchiveEntry = lo_Archive.GetEntry(ls_Name)
                    If lo_Old IsNot Nothing Then lo_Old.Delete()
                    lo_Archive.CreateEntryFromFile(ls_File, ls_Name)
                Next
            End Using
        End Sub

        ''' <summary>
        ''' Writes every entry of ZipFileName below TargetFolder, making the folders it needs and
        ''' overwriting files that are there.
        ''' </summary>
        Public Sub ExtractFilesFromZip(ByVal ZipFileName As String, ByVal TargetFolder As String, ByVal Password As String)
            wp_CheckPassword(Password)
            Using lo_Archive As ZipArchive = ZipFile.OpenRead(ZipFileName)
                For Each lo_Entry As ZipArchiveEntry In lo_Archive.Entries
                    Dim ls_Target As String = Path.Combine(TargetFolder, lo_Entry.FullName.Replace("/"c, Path.DirectorySeparatorChar))
                    Directory.CreateDirectory(Path.GetDirectoryName(ls_Target))
                    ' A name ending in "/" is a folder entry: the folder is all it needs.
                    If lo_Entry.Name <> "" Then lo_Entry.ExtractToFile(ls_Target, True)
                Next
            End Using
        End Sub

        ' System.IO.Compression writes and reads no encrypted archives; the program passes "" everywhere.
        Private Shared Sub wp_CheckPassword(ByVal Password As String)
            If Not String.IsNullOrEmpty(Password) Then Throw New NotSupportedException("Password-protected archives are not supported.")
        End Sub

    End Class

End Namespace
