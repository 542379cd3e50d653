Imports System.IO

''' <summary>
''' Every check runs in the constructor. When nothing stale is found, End stops the process before
''' any form is shown.
''' </summary>
Public Class Dialog1
    ' Public variables (used by Dialog2 also)
    Public TargetPath As String
    Public ProductCode As String
    Public SourcePath As String
    Public reinstallPath As String
    Public badAx As Boolean
    Public badInterop As Boolean
    Public pathNameAx As String
    Public pathNameInterop As String


    Public Sub New()

        ' Initialize local variables
        Dim deletingSetFiles As Boolean = False

        Dim filenameAx As String = "AxInterop.MSChart20Lib.dll"
        Dim filenameInterop As String = "Interop.MSChart20Lib.dll"
        Dim filenameFTDI2XX As String = "ftd2xx.dll"
        Dim setFiles(0 To 7) As String
        setFiles(0) = "DC1649A-10MHz.pllset"
        setFiles(1) = "DC1649A-100MHz.pllset"
        setFiles(2) = "DC1705A-A (SOLTEDOR-1) 10MHz Ref.pllset"
        setFiles(3) = "DC1705A-A (SOLTEDOR-1) 100MHz Ref.pllset"
        setFiles(4) = "DC1705A-B (SOLTEDOR-2) 10MHz Ref.pllset"
        setFiles(5) = "DC1705A-B (SOLTEDOR-2) 100MHz Ref.pllset"
        setFiles(6) = "DC1705A-C (SOLTEDOR-3) 10MHz Ref.pllset"
        setFiles(7) = "DC1705A-C (SOLTEDOR-3) 100MHz Ref.pllset"
        TargetPath = ""
        pathNameAx = ""  ' Path/name to dll that displays charts
        pathNameInterop = "" ' Path/name to Interop dll
        Dim reply As MsgBoxResult
        Dim pathNameFTDI2XX As String = ""

        badAx = False
        badInterop = False

        ' Get paths/names from command line args
        Dim args As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
        args = My.Application.CommandLineArgs
        ' Arguments: 0 is the install folder, 1 the product code for Dialog2, 2 the source path.
        ' Without a folder there is nothing to check.
        If args.Count > 0 Then
            TargetPath = args.Item(0)
            pathNameAx = My.Computer.FileSystem.CombinePath(TargetPath, filenameAx)
            pathNameInterop = My.Computer.FileSystem.CombinePath(TargetPath, filenameInterop)
            pathNameFTDI2XX = My.Computer.FileSystem.CombinePath(TargetPath, filenameFTDI2XX)
            If args.Count > 1 Then
                ProductCode = args.Item(1)
            End If
            If args.Count > 2 Then
                SourcePath = args.Item(2)
            End If
        Else
            ' No path given so exit
            Me.Close()
            End
        End If

        ' Delete FTD2XX.DLL if present
        Try
            ' A failed delete is ignored so the rest of the cleanup still runs.
            If My.Computer.FileSystem.FileExists(pathNameFTDI2XX) Then
                My.Computer.FileSystem.DeleteFile(pathNameFTDI2XX)
            End If
        Catch ex As Exception
            ' do nothing in case of exception
        End Try

        ' Delete the Set files if they are present and ask only once
        Dim setFilesPath As String = My.Computer.FileSystem.CombinePath(TargetPath, "Set Files")
        Dim setfilepathname As String
        Dim ix As Integer
        For ix = 0 To 7
            setfilepathname = My.Computer.FileSystem.CombinePath(setFilesPath, setFiles(ix))
            If My.Computer.FileSystem.FileExists(setfilepathname) = True Then
                ' Offer the use the chance to keep files
                If deletingSetFiles = False Then
                    reply = MsgBox("Delete originally included .pllset files?", MsgBoxStyle.YesNo)
                    deletingSetFiles = True
                End If
                If reply = MsgBoxResult.No Then
                    ' Do not delete them so exit loop
                    Exit For
                Else
                    Try
                        ' Delete
                        My.Computer.FileSystem.DeleteFile(setfilepathname)
                    Catch ex As Exception
                        ' do nothing with exception
                    End Try
                End If
            End If
        Next

        Dim fileDateThreshold As DateTime = New DateTime(2011, 7, 1)

        ' Create the FileInfo objects and get the file info
        Dim fiAx As FileInfo = My.Computer.FileSystem.GetFileInfo(pathNameAx)
        Dim fiInterop As FileInfo = My.Computer.FileSystem.GetFileInfo(pathNameInterop)

        Dim fileTime As DateTime

        ' If file is there and the time is too early, assume it is bad file
        If fiAx.Exists = True Then
            fileTime = fiAx.LastWriteTime
            If fileTime < fileDateThreshold Then
                badAx = True
            End If
        End If
        If fiInterop.Exists = True Then
            fileTime = fiInterop.LastWriteTime
            If fileTime < fileDateThreshold Then
                badInterop = True
            End If
        End If

        ' The form is built only in this branch, so Dialog1 shows only when a stale DLL exists.
        If badAx = True Or badInterop = True Then
            ' Initialize if only to display presence of bad dll
            InitializeComponent()
        Else
            ' Exit if there are no bad files
            End
        End If

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' remove the Ax and Interop dlls
        If badAx = True Then
            My.Computer.FileSystem.DeleteFile(pathNameAx)
        End If
        If badInterop = True Then
            My.Computer.FileSystem.DeleteFile(pathNameInterop)
        End If

        ' Show the instructions
        Me.Hide()
        ' Dialog2 reads ProductCode from this default instance of Dialog1.
        Dialog2.Show()
    End Sub

End Class
