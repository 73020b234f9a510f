Public Class CardIDDlg

    ''' <summary>
    ''' The handle of the registered USB-7230, read by every MainDlg handler.
    ''' </summary>
    Public Shared m_hCard As Short

    Private Sub CardIDDlg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim wModuleNum As UShort
        Dim AvailModules(7) As USBDAQ_DEVICE
        Dim err As Short

        ' List the card IDs of the USB-7230 modules (type 6).
        err = USBDASK.UD_Device_Scan(wModuleNum, AvailModules)
        If err <> 0 Then
            MessageBox.Show("UD_Device_Scan!!Error Code:" & Str(err))
            Exit Sub
        End If
        For i As Integer = 0 To wModuleNum - 1
            If AvailModules(i).wModuleType = 6 Then
                cbID.Items.Add(AvailModules(i).wCardID)
            End If
        Next
        If cbID.Items.Count > 0 Then
            cbID.SelectedIndex = 0
            btnOK.Enabled = True
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        m_hCard = USBDASK.UD_Register_Card(6, cbID.SelectedItem)
        If m_hCard < 0 Then
            MessageBox.Show("Register card Fail...")
            Exit Sub
        End If
        ' The panel works on the card until it closes; then the card is released and the program ends.
        Hide()
        Dim dlg As New MainDlg()
        AddHandler dlg.FormClosed, AddressOf MainDlg_FormClosed
        dlg.Show()
    End Sub

    Private Sub MainDlg_FormClosed(ByVal sender As System.Object, ByVal e As FormClosedEventArgs)
        USBDASK.UD_Release_Card(m_hCard)
        Close()
    End Sub

    ''' <summary>
    ''' EXIT is also the CancelButton, so Esc closes the form the same way.
    ''' </summary>
    Private Sub btmCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmCANCEL.Click
        Close()
    End Sub
End Class
