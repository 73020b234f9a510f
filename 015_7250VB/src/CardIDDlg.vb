Public Class CardIDDlg

    ''' <summary>
    ''' The handle of the registered card, read by every MainDlg handler.
    ''' </summary>
    Public Shared m_hCard As Short

    ''' <summary>
    ''' Lists the card IDs of the USB-7250 modules (type 5) that the scan finds. OPEN stays
    ''' disabled while none is listed.
    ''' </summary>
    Private Sub CardIDDlg_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim err As Short
        Dim wModuleNum As UShort
        Dim AvailModules(7) As USBDAQ_DEVICE
        Dim i As Integer

        err = USBDASK.UD_Device_Scan(wModuleNum, AvailModules)
        If err <> 0 Then
            MsgBox("UD_Device_Scan!!Error Code:" & Str(err))
            Exit Sub
        End If
        For i = 0 To wModuleNum - 1
            If AvailModules(i).wModuleType = 5 Then
                cbID.Items.Add(AvailModules(i).wCardID)
            End If
        Next
        If cbID.Items.Count > 0 Then
            cbID.SelectedIndex = 0
            btnOK.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Registers the chosen card, then hides this dialog and shows MainDlg. Closing MainDlg
    ''' releases the card and closes this dialog, which ends the program.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        m_hCard = USBDASK.UD_Register_Card(5, cbID.SelectedItem)
        If m_hCard < 0 Then
            MessageBox.Show("Register card Fail...")
            Exit Sub
        End If
        Me.Hide()
        Dim dlg As New MainDlg()
        AddHandler dlg.FormClosed, AddressOf MainDlg_FormClosed
        dlg.Show()
    End Sub

    Private Sub MainDlg_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        USBDASK.UD_Release_Card(m_hCard)
        Me.Close()
    End Sub

    ''' <summary>
    ''' EXIT is also the CancelButton, so Esc closes the form the same way.
    ''' </summary>
    Private Sub btmCANCEL_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btmCANCEL.Click
        Me.Close()
    End Sub

End Class
