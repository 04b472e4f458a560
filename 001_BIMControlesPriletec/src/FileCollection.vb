Imports System.IO
Imports Newtonsoft.Json
Imports BIMUtilidades
''' <summary>
''' Tracks files by relative path in a dictionary keyed by the upper-cased path, so two paths that
''' differ only in letter case count as one entry.
''' </summary>
Public Class FileCollection

    ' Public class File - relativeFilePath, modificationDate, fileSize
    Public Class File
        Public Property RelativePath As String
        Public Property ModifiedDate As DateTime
        Public Property FileSize As Int32

        Public Sub New()
            ' Empty
        End Sub

        Public Sub New(ByVal relativePath As String, ByVal modifiedDate As DateTime, ByVal fileSize As Int32)
            Me.RelativePath = relativePath
            Me.ModifiedDate = modifiedDate
            Me.FileSize = fileSize
        End Sub
    End Class

    ''' <summary>
    ''' Keyed by RelativePath.ToUpper(); a Nothing path makes every method that builds a key throw.
    ''' </summary>
    Private list As New Dictionary(Of String, File)

    Public Sub New()
        ' Empty
    End Sub

    ''' <summary>
    ''' Replaces the whole stored object when the key exists, so the caller's File instance becomes
    ''' the entry.
    ''' </summary>
    Public Sub Add(ByVal file As File)
        If Not list.ContainsKey(file.RelativePath.ToUpper()) Then
            list.Add(file.RelativePath.ToUpper(), file)
        Else
            list.Item(file.RelativePath.ToUpper()) = file
        End If
    End Sub

    ''' <summary>
    ''' Unlike the File overload, an existing entry is changed in place and keeps the path casing it
    ''' was first added with.
    ''' </summary>
    Public Sub Add(ByVal relativePath As String, ByVal modifiedDate As DateTime, ByVal fileSize As Int32)
        If Not list.ContainsKey(relativePath.ToUpper()) Then
            list.Add(relativePath.ToUpper(), New File(relativePath, modifiedDate, fileSize))
        Else
            list.Item(relativePath.ToUpper()).ModifiedDate = modifiedDate
            list.Item(relativePath.ToUpper()).FileSize = fileSize
        End If
    End Sub

    ''' <summary>
    ''' Removing an absent path does nothing.
    ''' </summary>
    Public Sub Remove(ByVal relativePath As String)
        If list.ContainsKey(relativePath.ToUpper()) Then
            list.Remove(relativePath.ToUpper())
        End If
    End Sub

    ''' <summary>
    ''' Returns entries that are unknown here or strictly newer: stored ticks 100 against incoming
    ''' 100 is skipped, against 101 is returned; local entries missing from updatedList are never
    ''' reported.
    ''' </summary>
    Public Function GetUpdatedFiles(ByVal updatedList As FileCollection.File()) As FileCollection.File()
        Dim differentFiles As New List(Of FileCollection.File)

        For Each updatedFile In updatedList
            If list.ContainsKey(updatedFile.RelativePath.ToUpper()) Then
                ' File found - check if download file modification date is greater than old one
                If updatedFile.ModifiedDate.Ticks > list.Item(updatedFile.RelativePath.ToUpper()).ModifiedDate.Ticks Then
                    differentFiles.Add(updatedFile)
                End If
            Else
                ' File not found - new file detected
                differentFiles.Add(updatedFile)
            End If
        Next

        Return differentFiles.ToArray()
    End Function

    Public Function GetTotalFileSize() As Long
        Dim totalFileSize As Long = 0
        For Each entry In list
            ' A Long total avoids Int32 overflow when many sizes are summed.
            totalFileSize += entry.Value.FileSize
        Next

        Return totalFileSize
    End Function

    Public Function GetJson() As String
        Dim listToSerialize = list.Values

        Return JsonConvert.SerializeObject(listToSerialize.ToArray())
    End Function

    ''' <summary>
    ''' Each entry is copied, so later changes to the caller's objects don't reach the collection;
    ''' two paths differing only in case make Add throw after Clear, leaving a partial list.
    ''' </summary>
    Public Sub Update(ByVal files As FileCollection.File())
        list.Clear()
        For Each fileEntry In files
            list.Add(fileEntry.RelativePath.ToUpper(), New File(fileEntry.RelativePath, fileEntry.ModifiedDate, fileEntry.FileSize))
        Next
    End Sub

    Public Function Count() As Integer
        Return list.Count()
    End Function

    Public Function ToArray() As FileCollection.File()
        ' The array holds the stored File references, so editing them changes the collection.
        Return list.Values.ToArray()
    End Function

End Class
