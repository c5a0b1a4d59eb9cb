' Swaps a full-size user control into FluentDesignFormContainer1 for each accordion menu item. On
' first display it checks an activation key against the machine's network adapters, then deletes
' leftover layout files. The key check reads lic-ActivationKey.txt and compares it with four
' characters taken from each adapter Id. It keeps prompting until the key matches or the entry
' isn't four characters long. spl_δειξε and spl_κλεισε wrap SplashScreenManager1 so callers can
' show, update and close a wait form with progress values.
Imports System.IO
Public Class xf_main

    ''' <summary>
    ''' Every menu handler follows this pattern. Clearing the container first leaves only the new
    ''' control in it, so switching items never stacks views, and DockStyle.Fill makes that control
    ''' take the whole area.
    ''' </summary>
    Private Sub AccordionControlElementfADProjectGID_Click(sender As Object, e As EventArgs) Handles AccordionControlElementfADProjectGID.Click

        FluentDesignFormContainer1.Controls.Clear()

        Dim ucf As New uc_fADProjectGID With {
            .Dock = DockStyle.Fill
            }
            FluentDesignFormContainer1.Controls.Add(ucf)
    End Sub

    Private Sub AccordionControlElementΑρθρο_Click(sender As Object, e As EventArgs) Handles AccordionControlElementΑρθρο.Click

        FluentDesignFormContainer1.Controls.Clear()

        Dim ucf As New uc_Form1 With {
            .Dock = DockStyle.Fill
            }
            FluentDesignFormContainer1.Controls.Add(ucf)

    End Sub


    Private Sub AccordionControlElementfTradeAccountGID_Click(sender As Object, e As EventArgs) Handles AccordionControlElementfTradeAccountGID.Click

        FluentDesignFormContainer1.Controls.Clear()

        Dim ucf As New uc_fTradeAccountGID With {
            .Dock = DockStyle.Fill
            }
            FluentDesignFormContainer1.Controls.Add(ucf)

    End Sub


    Private Sub AccordionControlElementfLiquidityAccountGID_Click(sender As Object, e As EventArgs) Handles AccordionControlElementfLiquidityAccountGID.Click

        FluentDesignFormContainer1.Controls.Clear()

        Dim ucf As New uc_fLiquidityAccountGID With {
            .Dock = DockStyle.Fill
            }
            FluentDesignFormContainer1.Controls.Add(ucf)

    End Sub


    Private Sub AccordionControlElementfItemGID_and_fSpecialAccountGID_Click(sender As Object, e As EventArgs) Handles AccordionControlElementfItemGID_and_fSpecialAccountGID.Click

        FluentDesignFormContainer1.Controls.Clear()

        Dim ucf As New uc_fItemGID_and_fSpecialAccountGID With {
            .Dock = DockStyle.Fill
            }
            FluentDesignFormContainer1.Controls.Add(ucf)

    End Sub


    Private Sub AccordionControlElementΠροεπιλογές_Click(sender As Object, e As EventArgs) Handles AccordionControlElementΠροεπιλογές.Click

        FluentDesignFormContainer1.Controls.Clear()

        Dim ucf As New uc_προεπιλογές With {
            .Dock = DockStyle.Fill
            }
            FluentDesignFormContainer1.Controls.Add(ucf)


    End Sub


    Private Sub AccordionControlElementΠληρωμές_Click(sender As Object, e As EventArgs) Handles AccordionControlElementΠληρωμές.Click

        FluentDesignFormContainer1.Controls.Clear()

        Dim ucf As New uc_Form2 With {
            .Dock = DockStyle.Fill
            }
            FluentDesignFormContainer1.Controls.Add(ucf)

    End Sub


    Private Sub xf_main_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' The license check runs before the layout cleanup, so the cleanup happens only after the
        ' key has been accepted or the user has been told to call support.
        Call οκΜεΤηναδειαΧρήσης()
        Call διαγραφή_tmpLayout()

    End Sub

    Private Sub διαγραφή_tmpLayout()

        Try
            ' Only files matching _tmpLayout*.xml directly in the application folder are removed.
            ' An error on any file, such as a locked one, ends the loop, and the remaining files
            ' stay.
            Dim files As String() = Directory.GetFiles(My.Application.Info.DirectoryPath, "_tmpLayout*.xml", SearchOption.TopDirectoryOnly)
            For Each file As String In files
                System.IO.File.Delete(file)
            Next
        Catch ex As Exception

        End Try

    End Sub

    Sub οκΜεΤηναδειαΧρήσης()

        Try

            If Not ΑδειαΧρησηςΒασει_MAC_ADDR_LanAdapter() Then
                MessageBox.Show("Εκτός άδειας χρήσης. Καλέστε υποστήριξη")
                Application.Exit()
            End If


        Catch ex As Exception

        End Try

    End Sub

    Function ΑδειαΧρησηςΒασει_MAC_ADDR_LanAdapter() As Boolean

        Dim theAdapterInfo As System.Net.NetworkInformation.NetworkInterface
        Dim the_id As String
        Dim the_as_number As String
        Dim aID As System.Net.NetworkInformation.PhysicalAddress = Nothing
        Dim allAdapters As System.Net.NetworkInformation.NetworkInterface() = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()

        Dim allAdaptersIDs As String = String.Empty
        Dim fileActivationKey As String = String.Empty
        ' The key file sits beside the executable. If it is missing, the key stays empty, so the
        ' first pass over the adapters cannot match and goes straight to the prompt.
        Dim filePath As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "lic-ActivationKey.txt")

        Try
            If IO.File.Exists(filePath) Then
                fileActivationKey = My.Computer.FileSystem.ReadAllText(filePath)
            End If
        Catch ex As Exception

        End Try

        Do
            Dim aid_ok As Boolean = False
            For Each theAdapterInfo In allAdapters
                aID = theAdapterInfo.GetPhysicalAddress()
                Dim the_mac = aID.ToString
                Dim the_name = theAdapterInfo.Name.ToString
                Dim the_desc = theAdapterInfo.Description.ToString
                ' For a GUID-form Id the braces and dashes are stripped. For example,
                ' {0123ABCD-4567-89EF-0123-456789ABCDEF} becomes 0123ABCD456789EF0123456789ABCDEF,
                ' 32 characters.
                the_id = theAdapterInfo.Id.ToString.Replace("-", String.Empty).ToString.Replace("{", String.Empty).ToString.Replace("}", String.Empty)
                ' Ids are collected for _tmp.txt as they are checked. A match exits the loop early
                ' and stops the collection, but the list is then not needed.
                allAdaptersIDs &= String.Format("{0}{1}", the_id, vbCrLf)

                ' Mid is 1-based. Taking characters 2, 6, 25 and 11 of the example Id gives 1, B,
                ' 8 and 6, so the expected key is "1B86".
                the_as_number = Mid(the_id, 2, 1) & Mid(the_id, 6, 1) & Mid(the_id, 25, 1) & Mid(the_id, 11, 1)

                If fileActivationKey.Length > 0 Then
                    If fileActivationKey = the_as_number Then
                        aid_ok = True
                        Exit For
                    End If
                End If

            Next
            If aid_ok Then
                ' Rewriting the file on a match saves a key typed at the prompt, so later starts
                ' pass without asking.
                My.Computer.FileSystem.WriteAllText(filePath, fileActivationKey, False)
                Return True
            End If
            ' The adapter IDs are written to _tmp.txt and opened with the default program so the
            ' user can pass them on when asking for a key; where it can't be opened, the prompt
            ' still comes.
            Dim tmp_path = My.Application.Info.DirectoryPath & "\_tmp.txt"
            My.Computer.FileSystem.WriteAllText(tmp_path, allAdaptersIDs, False)
            Try
                Process.Start(tmp_path)
            Catch ex As Exception

            End Try
            fileActivationKey = InputBox(String.Empty, "Κωδικός ενεργοποίησης", fileActivationKey)
            ' A four-character entry clears the collected Ids, since the next pass would otherwise
            ' append a second copy, and retries against every adapter. Any other length, including
            ' an empty entry (which is also what Cancel returns), leaves the loop and returns
            ' False.
            If fileActivationKey.Length = 4 Then
                allAdaptersIDs = String.Empty
            Else
                Exit Do
            End If
        Loop

        Return False

    End Function

    ''' <summary>
    ''' A wait form is shown only when none is visible and the last argument is True. The text and
    ''' progress steps below act only while a splash form is visible, so passing False with no form
    ''' open does nothing.
    ''' </summary>
    Sub spl_δειξε(ByRef Optional κειμενοΓιαWaitForm As String = "", Optional ByVal μεγιστο As Double = 0, Optional ByVal ελαχιστο As Double = 0, Optional ByVal τρέχουσαΤιμή As Double = 0, Optional ναΔειξωΤοΠαραθυροWaitForm As Boolean = True)
        If Not SplashScreenManager1.IsSplashFormVisible Then
            SplashScreenManager1.SplashFormStartPosition = DevExpress.XtraSplashScreen.SplashFormStartPosition.CenterScreen
            If ναΔειξωΤοΠαραθυροWaitForm Then
                SplashScreenManager1.ShowWaitForm()
            End If
        End If
        If κειμενοΓιαWaitForm <> String.Empty Then
            If SplashScreenManager1.IsSplashFormVisible Then
                SplashScreenManager1.SetWaitFormDescription(κειμενοΓιαWaitForm)
            End If
        End If
        ' For a Double, Nothing is zero, so progress is sent only when the maximum is nonzero. A
        ' minimum or current value passed without a maximum is ignored.
        If μεγιστο <> Nothing Then
            If SplashScreenManager1.IsSplashFormVisible Then
                SplashScreenManager1.SendCommand(WaitForm1.δειξεProgressBar.progressBar_μεγιστο, μεγιστο)
                SplashScreenManager1.SendCommand(WaitForm1.δειξεProgressBar.progressBar_ελαχιστο, ελαχιστο)
                SplashScreenManager1.SendCommand(WaitForm1.δειξεProgressBar.progressBar_τιμη, τρέχουσαΤιμή)
            End If
        End If
    End Sub

    Sub spl_κλεισε()
        ' Checking visibility first makes it harmless to call this when no wait form was shown or
        ' when it is already closed.
        If SplashScreenManager1.IsSplashFormVisible Then
            SplashScreenManager1.CloseWaitForm()
        End If
    End Sub

End Class
