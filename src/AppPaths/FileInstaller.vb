' Sets up a work folder under the application data folder and installs files from it.
' PrepareWorkFolder creates the folder if needed and clears files matching a pattern.
' ExtractAndInstall then unpacks an archive into that folder and moves each unpacked file up into
' the application data folder unless a file of that name is already there. Both methods build the
' folder path from the same string-table entry, and ExtractAndInstall keeps it in _targetDirectory
' so its Finally block can clear the same pattern again. Failures in creating the folder or in
' installing are shown through NaszMsgBox instead of being thrown.
Imports System.IO
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.Management
Imports System.IO.Compression

Namespace AppPaths
Module FileInstaller
    Public _setupDone As Boolean = False
    ''' <summary>
    ''' Creating the folder first means the cleanup below normally finds it. If creation fails, the
    ''' box is shown and the cleanup still runs; there only a missing folder is caught, and any
    ''' other error from listing the files reaches the caller.
    ''' </summary>
    Public Sub PrepareWorkFolder()
        Try
            If Directory.Exists(Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(23716)) = False Then
                Directory.CreateDirectory(Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(23716))
            End If
        Catch ex As Exception
            Common.SpotColorManager.NaszMsgBox(My.Resources.LocalizedStrings.txtError1FormGlowna_load, My.Resources.LocalizedStrings.txtOstrzezenie, StringResources.StringTable.GetString(11348), "", "", "!"c, False)
        End Try

        Try
            For Each Foundfile As String In Directory.GetFiles(Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(23716), StringResources.StringTable.GetString(23730))
                Try
                    ' A file that can't be deleted, such as one held open, is skipped so the rest
                    ' are still removed.
                    File.Delete(Foundfile)
                Catch myerror As Exception
                End Try
            Next
        Catch DNFEx As DirectoryNotFoundException
            Console.WriteLine(DNFEx.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Module-level so the Finally block of ExtractAndInstall sees the path set at its first step;
    ''' it keeps its last value between calls.
    ''' </summary>
    Public _targetDirectory As String
    Public Sub ExtractAndInstall()
        Try
            _targetDirectory = Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(23716)
            ' ExtractToDirectory throws if a file it would write already exists in the folder, and
            ' any throw here skips every move below and goes to the catch.
            ZipFile.ExtractToDirectory(StringResources.StringTable.GetString(23740), _targetDirectory)
            ' Each block moves one unpacked file into the application data folder only when no
            ' file by that name is there, so existing copies are kept and File.Move never has to
            ' overwrite. Here the source and destination use the same entry.
            If File.Exists(Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(23760)) = False Then
                File.Move(_targetDirectory & StringResources.StringTable.GetString(23760), Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(23760))
            End If
            ' From here on the source name and the destination name come from different entries,
            ' so a file can get a new name as it moves.
            If File.Exists(Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(12010)) = False Then
                File.Move(_targetDirectory & StringResources.StringTable.GetString(23796), Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(12010))
            End If
            If File.Exists(Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(23816)) = False Then
                File.Move(_targetDirectory & StringResources.StringTable.GetString(23866), Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(23816))
            End If
            If File.Exists(Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(23898)) = False Then
                File.Move(_targetDirectory & StringResources.StringTable.GetString(23948), Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(23898))
            End If
            If File.Exists(Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(23980)) = False Then
                File.Move(_targetDirectory & StringResources.StringTable.GetString(24030), Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(23980))
            End If
            If File.Exists(Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(24062)) = False Then
                File.Move(_targetDirectory & StringResources.StringTable.GetString(24112), Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(24062))
            End If
            If File.Exists(Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(24144)) = False Then
                File.Move(_targetDirectory & StringResources.StringTable.GetString(24194), Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(24144))
            End If
            ' The moves run in order, and the first one that throws ends the sequence: with a
            ' failure at this block the seven before it stay done and the later ones are not
            ' tried.
            If File.Exists(Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(24226)) = False Then
                File.Move(_targetDirectory & StringResources.StringTable.GetString(24276), Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(24226))
            End If
            If File.Exists(Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(24308)) = False Then
                File.Move(_targetDirectory & StringResources.StringTable.GetString(24358), Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(24308))
            End If
            If File.Exists(Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(24390)) = False Then
                File.Move(_targetDirectory & StringResources.StringTable.GetString(24440), Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(24390))
            End If
            If File.Exists(Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(24472)) = False Then
                File.Move(_targetDirectory & StringResources.StringTable.GetString(24522), Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(24472))
            End If
            If File.Exists(Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(24554)) = False Then
                File.Move(_targetDirectory & StringResources.StringTable.GetString(24604), Common.SpotColorManager.AppDataFolder & StringResources.StringTable.GetString(24554))
            End If

        Catch ex As Exception
            ' A failed install is shown as PrepareWorkFolder shows its failure; the start goes on.
            Common.SpotColorManager.NaszMsgBox(My.Resources.LocalizedStrings.txtError1FormGlowna_load & vbNewLine & ex.Message, My.Resources.LocalizedStrings.txtOstrzezenie, StringResources.StringTable.GetString(11348), "", "", "!"c, False)
        Finally
            ' Runs after success or failure alike and clears the same file pattern as
            ' PrepareWorkFolder from the work folder. If extraction never created the folder, the
            ' missing folder is caught and ignored.
            Try
                For Each Foundfile As String In Directory.GetFiles(_targetDirectory, StringResources.StringTable.GetString(23730))
                    Try
                        File.Delete(Foundfile)
                    Catch myerror As Exception
                    End Try
                Next
            Catch DNFEx As DirectoryNotFoundException
            End Try
        End Try

    End Sub
End Module
End Namespace
