Imports System.IO

Public Class FileHelper
    ''' <summary>
    ''' This function starts at the specified directory
    ''' and traverses all subdirectories, returning a List
    ''' of those files.
    ''' </summary>
    ''' <param name="initial">This is the directory (such as C:\MyDir) where you want to get all files of, and sub-folders files.</param>

    Public Shared Function GetFilesRecursive(initial As String) As List(Of String)
        ' This list stores the results.
        Dim result As New List(Of String)()

        ' This stack stores the directories to process.
        Dim stack As New Stack(Of String)()

        ' Add the initial directory
        stack.Push(initial)

        ' Continue processing for each stacked directory
        Do While (stack.Count > 0)
            ' Get top directory string
            Dim dir As String = stack.Pop()
            ' A directory that cannot be listed is skipped along with all its subfolders, so the
            ' result may be partial and no error is raised.
            Try
                ' Add all immediate file paths
                result.AddRange(Directory.GetFiles(dir, "*.*"))

                ' Loop through all subdirectories and add them to the stack.
                Dim directoryName As String

                ' Stack order makes the walk depth first, and the list is not sorted.
                For Each directoryName In Directory.GetDirectories(dir)
                    stack.Push(directoryName)
                Next

            Catch ex As Exception
            End Try
        Loop

        ' Return the list
        Return result
    End Function


End Class
