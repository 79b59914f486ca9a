''' <summary>
''' Decides whether ФормА may keep running by comparing this machine's storage serial numbers
''' against Синод. ТестСНд reads serials from three sources in turn: WMI Win32_DiskDrive, then
''' Win32_PhysicalMedia paired by position with the disk entries, then volume serials of each
''' logical drive via ДисН. The first match sets ЧДть to "Пуст" and VNKомli to "Пp" and jumps to the
''' final check. With no match, TimerLR is stopped and ФормА is closed. ТестСНп applies a similar
''' gate on Селенопикс.
''' </summary>
Module Вник
    ''' <summary>
    ''' Shared outcome flag: "Пуст" after a serial match, "Ин-на" otherwise; the final check in
    ''' ТестСНд reads it.
    ''' </summary>
    Public ЧДть As String

    Public Sub ТестСНп()
        ' On a match VNKомli gets a suffix appended instead of being replaced.
        If Селенопикс <> "PPNN" Then
            ЧДть = "Ин-на"

            VNKомli = "НИ3я"
            ФормА.TimerLR.Stop()
            ФормА.Close()
        Else
            VNKомli = VNKомli & "зргcтp"
        End If
    End Sub

    Dim ДискиИихСН As New ArrayList()

    ''' <summary>
    ''' Returns "" when the serial cannot be read, so a drive that is not ready simply fails to
    ''' match.
    ''' </summary>
    Public Function ДисН(ByVal DrvName As String) As String
        Dim FSO As Object
        FSO = CreateObject("Scripting.FileSystemObject")
        Dim objDrive As Object
        Dim Sn As String
        ' The path is made absolute and reduced to its drive name, so a root such as "C:\" becomes
        ' "C:" before GetDrive.
        objDrive = FSO.GetDrive(FSO.GetDriveName(FSO.GetAbsolutePathName(DrvName)))
        Try
            Sn = objDrive.SerialNumber
        Catch
            Sn = ""
        End Try

        FSO = Nothing
        objDrive = Nothing
        Return Sn
    End Function

    Public Function ПровСНдп()
        Dim prov As Boolean
        prov = False
        Return prov
    End Function

    Public Sub ТестСНд()
        ЧДть = "Ин-на"
        Dim SNz As New ArrayList()
        Dim Sn As String = ""

        Dim searcher As New Management.ManagementObjectSearcher()
        Try
            ' If building the query fails, the empty searcher from the line above remains, and its
            ' Get throws inside the next Try, which skips this pass.
            searcher =
           New Management.ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive")
        Catch ex As Exception
        End Try

        Try
            ' Each disk adds one DriveInfo to SNz, so the next pass can pair rows with it by
            ' index.
            For Each queryObj As Management.ManagementObject In searcher.Get()
                Dim drvinfo As New DriveInfo
                Sn = queryObj("SerialNumber").ToString()
                Sn = Trim(Sn)
                If Синод.Contains(Sn) Then 'SysNum
                    ЧДть = "Пуст"

                    VNKомli = "Пp"
                    ' Jumping to Итог skips every remaining source, so the first matching serial
                    ' ends the search.
                    GoTo Итог
                Else
                    SNz.Add(drvinfo)
                End If
            Next
        Catch ex As Exception
        End Try

        Try
            searcher =
           New Management.ManagementObjectSearcher("SELECT * FROM Win32_PhysicalMedia")
        Catch ex As Exception
        End Try

        Dim cnt As Integer = 0
        Try
            For Each queryObj As Management.ManagementObject In searcher.Get()
                Dim drvinfo As DriveInfo
                ' The nth PhysicalMedia row fills the nth disk entry; a surplus row throws here
                ' and the Catch ends the pass.
                drvinfo = SNz(cnt)
                If queryObj("SerialNumber") Is Nothing Then
                    ' A missing serial is stored as the text "None", which the third pass then
                    ' compares like any other.
                    drvinfo.SerialNumber = "None"
                Else
                    drvinfo.SerialNumber = queryObj("SerialNumber").ToString()
                    Sn = queryObj("SerialNumber").ToString()
                    Sn = Trim(Sn)
                    If Синод.Contains(Sn) Then 'SysNum
                        ЧДть = "Пуст"

                        VNKомli = "Пp"
                        GoTo Итог
                    End If
                End If
                cnt += 1
            Next
        Catch ex As Exception
        End Try

        Try
            ' Re-checks the serials stored by the previous pass, trimmed again.
            For Each queryObj As DriveInfo In SNz
                Sn = Trim(queryObj.SerialNumber)
                If Синод.Contains(Sn) Then 'SysNum
                    ЧДть = "Пуст"

                    VNKомli = "Пp"
                    GoTo Итог
                End If
            Next
        Catch ex As Exception
        End Try

        ЧДть = "Ин-на"

        Dim Sna As String = ""
        For i = 0 To My.Computer.FileSystem.Drives.Count - 1
            ' Volume serials from ДисН are compared without trimming.
            Sna = ДисН((My.Computer.FileSystem.Drives(i)).Name)
            If Синод.Contains(Sna) Then
                ЧДть = "Пуст"

                VNKомli = "Пp"
                Exit For
            End If
        Next

Итог:
        ' Only a match leaves ЧДть as "Пуст"; otherwise the timer is stopped before the form
        ' closes.
        If ЧДть <> "Пуст" Then
            ЧДть = "Ин-на"

            VNKомli = "НИ3я"
            ФормА.TimerLR.Stop()
            ФормА.Close()
        End If

    End Sub

    Public Class DriveInfo
        Public Property Model As String
        Public Property Type As String
        Public Property SerialNumber As String
    End Class

End Module
