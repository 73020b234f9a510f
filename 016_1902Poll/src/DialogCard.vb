' Lets the user choose one USB DAQ module from those found by a device scan. On load,
' UD_Device_Scan fills AvailModules, and a radio button is enabled for each module type present.
' The first available type is then checked, and its CheckedChanged handler calls UpdateComboBox to
' list the card IDs of that type. OK stores the chosen ID and Cancel resets it to &HFFFF. The
' caller reads the results through GetCardType and GetCardID after the dialog closes.
Imports System
Public Class DialogCard

    Private wModuleNum As UInt16
    Private wSelModuleID As UInt16
    Private wSelCardType As UInt16
    Private Module_Num As Int16 = -1
    ''' <summary>
    ''' Indexed by module type code 1 to 3, with index 0 unused. An entry becomes 1 once a module of
    ''' that type has been found.
    ''' </summary>
    Private AvialableCardType(3) As Byte
    ''' <summary>
    ''' Holds the card IDs of the selected type in the same order as the combo box items, so a combo
    ''' index reads straight into this table.
    ''' </summary>
    Private CardID(8) As UInt16
    Private AvailModules(7) As USBDAQ_DEVICE

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        wSelModuleID = &HFFFF
        wSelCardType = 1
        Dim i As UInt16
        For i = 0 To 7
            CardID(i) = 0
        Next
        For i = 0 To 3
            AvialableCardType(i) = 0
        Next
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim wIndex As UInt16
        wIndex = comboBox_CardID.SelectedIndex
        ' This lookup works only because UpdateComboBox adds IDs to CardID and to the combo in
        ' step.
        wSelModuleID = CardID(wIndex)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        wSelModuleID = &HFFFF
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DialogCard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim err As Short

        '*** Do a device driver scan
        err = UD_Device_Scan(wModuleNum, AvailModules)

        If (err) Then   'Report error
            MsgBox("UD_Device_Scan!!Error Code:" & Str(err))
            Exit Sub
        End If

        'Update list box and select default board
        Dim i As Integer
        For i = 0 To wModuleNum - 1
            ' Type 1 maps to the 1902 button, 2 to 1903 and 3 to 1901; the CheckedChanged handlers
            ' reverse this mapping.
            Select Case AvailModules(i).wModuleType
                Case 1
                    If AvialableCardType(1) = 0 Then
                        AvialableCardType(1) = 1
                        radioButton_1902.Enabled = True
                    End If
                Case 2
                    If AvialableCardType(2) = 0 Then
                        AvialableCardType(2) = 1
                        radioButton_1903.Enabled = True
                    End If
                Case 3
                    If AvialableCardType(3) = 0 Then
                        AvialableCardType(3) = 1
                        radioButton_1901.Enabled = True
                    End If
            End Select
        Next
        ' Types are preferred in the order 1, 2, 3. Checking the button raises its CheckedChanged,
        ' which fills the combo. OK is enabled only here, when some type was found.
        If (AvialableCardType(1) = 1) Then
            wSelCardType = 1
            radioButton_1902.Checked = True
            OK_Button.Enabled = True
        ElseIf (AvialableCardType(2) = 1) Then
            wSelCardType = 2
            radioButton_1903.Checked = True
            OK_Button.Enabled = True
        ElseIf (AvialableCardType(3) = 1) Then
            wSelCardType = 3
            radioButton_1901.Checked = True
            OK_Button.Enabled = True
        End If
    End Sub

    Private Sub UpdateComboBox()
        Dim wCardIndex As UInt16 = 0
        Dim i As UInt16 = 0

        comboBox_CardID.Items.Clear()
        wCardIndex = 0
        'Update list box and select default board
        For i = 0 To wModuleNum - 1
            If (AvailModules(i).wModuleType = wSelCardType) Then
                CardID(wCardIndex) = AvailModules(i).wCardID
                comboBox_CardID.Items.Add(Str(CardID(wCardIndex)))
                wCardIndex = wCardIndex + 1
            End If
        Next

        ' Defaults to the first matching card, so an ID is set even before the user opens the
        ' combo.
        wSelModuleID = CardID(0)
        comboBox_CardID.SelectedIndex = 0
    End Sub

    Private Sub radioButton_1901_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioButton_1901.CheckedChanged
        If (radioButton_1901.Checked = True) Then
            wSelCardType = 3
            UpdateComboBox()
        End If
    End Sub

    Private Sub radioButton_1902_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioButton_1902.CheckedChanged
        If (radioButton_1902.Checked = True) Then
            wSelCardType = 1
            UpdateComboBox()
        End If
    End Sub

    Private Sub radioButton_1903_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioButton_1903.CheckedChanged
        If (radioButton_1903.Checked = True) Then
            wSelCardType = 2
            UpdateComboBox()
        End If
    End Sub

    ''' <summary>
    ''' Returns the type code (1 to 3) of the last checked button, or 1 if none was ever checked.
    ''' </summary>
    Public Function GetCardType() As UInt16
        GetCardType = wSelCardType
    End Function

    Public Function GetCardID() As UInt16
        GetCardID = wSelModuleID
    End Function

End Class
