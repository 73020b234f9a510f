' Drives a USB data acquisition card's digital output port and two counters through USBDASK calls,
' always using the card handle held in CardIDDlg.m_hCard. Sixteen DOW check boxes are either
' packed into one port value or written line by line, and the readback handlers fill the sixteen
' DOR boxes the same two ways, so both paths give the same bit-to-box mapping. The counter buttons
' build a control code from four check boxes and send it to counter 0 or 1. The constructor stores
' a delegate to COSCallback and clears DoCOSCallback.
Imports System.Runtime.InteropServices

Partial Public Class MainDlg
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The DOW* boxes are written and the DOR* boxes show what is read back. The last hex digit of
    ''' each name is its bit number, so A to F stand for bits 10 to 15.
    ''' </summary>
    Private WithEvents DORD As System.Windows.Forms.CheckBox
    Private WithEvents DIMsk4 As System.Windows.Forms.CheckBox
    Private WithEvents DORA As System.Windows.Forms.CheckBox
    Private WithEvents DOR9 As System.Windows.Forms.CheckBox
    Private WithEvents DOR8 As System.Windows.Forms.CheckBox
    Private WithEvents DOWF As System.Windows.Forms.CheckBox
    Private WithEvents DOWE As System.Windows.Forms.CheckBox
    Private WithEvents COSLatchData2 As System.Windows.Forms.CheckBox
    Private WithEvents DOWD As System.Windows.Forms.CheckBox
    Private WithEvents DOWB As System.Windows.Forms.CheckBox
    Private WithEvents DOWA As System.Windows.Forms.CheckBox
    Private WithEvents COSLatchData0 As System.Windows.Forms.CheckBox
    Private WithEvents DOWC As System.Windows.Forms.CheckBox
    Private WithEvents DOW9 As System.Windows.Forms.CheckBox
    Private WithEvents DOW8 As System.Windows.Forms.CheckBox
    Private WithEvents label14 As System.Windows.Forms.Label
    Private WithEvents COSLatchData1 As System.Windows.Forms.CheckBox
    Private WithEvents DIFtrEn7 As System.Windows.Forms.CheckBox
    Private WithEvents DIFtrEn6 As System.Windows.Forms.CheckBox
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Private WithEvents COSLatchDataF As System.Windows.Forms.CheckBox
    Private WithEvents COSLatchDataE As System.Windows.Forms.CheckBox
    Private WithEvents COSLatchDataD As System.Windows.Forms.CheckBox
    Private WithEvents COSLatchDataC As System.Windows.Forms.CheckBox
    Private WithEvents COSLatchDataB As System.Windows.Forms.CheckBox
    Private WithEvents COSLatchDataA As System.Windows.Forms.CheckBox
    Private WithEvents COSLatchData9 As System.Windows.Forms.CheckBox
    Private WithEvents COSLatchData8 As System.Windows.Forms.CheckBox
    Private WithEvents DIMskF As System.Windows.Forms.CheckBox
    Private WithEvents DIMskE As System.Windows.Forms.CheckBox
    Private WithEvents DIMskD As System.Windows.Forms.CheckBox
    Private WithEvents DIMskC As System.Windows.Forms.CheckBox
    Private WithEvents DIMskB As System.Windows.Forms.CheckBox
    Private WithEvents DIMskA As System.Windows.Forms.CheckBox
    Private WithEvents DIMsk9 As System.Windows.Forms.CheckBox
    Private WithEvents DIMsk8 As System.Windows.Forms.CheckBox
    Private WithEvents DIMsk3 As System.Windows.Forms.CheckBox
    Private WithEvents DIMsk2 As System.Windows.Forms.CheckBox
    Private WithEvents DIMsk1 As System.Windows.Forms.CheckBox
    Private WithEvents DIMsk0 As System.Windows.Forms.CheckBox
    Private WithEvents btnDISetFilterEn As System.Windows.Forms.Button
    Private WithEvents DIFtrEn5 As System.Windows.Forms.CheckBox
    Private WithEvents tmCOS As System.Windows.Forms.Timer
    Private WithEvents DOW0 As System.Windows.Forms.CheckBox
    Private WithEvents Label19 As System.Windows.Forms.Label
    Private WithEvents Label20 As System.Windows.Forms.Label
    Private WithEvents Label21 As System.Windows.Forms.Label
    Private WithEvents label22 As System.Windows.Forms.Label
    Private WithEvents btnCOSCallback As System.Windows.Forms.Button

    ''' <summary>
    ''' Builds the designer controls first, then sets the change-of-state callback fields, so the
    ''' form starts with DoCOSCallback off.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' This call is required by the InitializeComponent() method.
        InitializeComponent()

        ' Keeping the delegate in a field ties its lifetime to the form, which matters if it is
        ' handed to native code through interop rather than held only by a local.
        COSCallbackAddr = AddressOf COSCallback
        DoCOSCallback = False

        ' Add any initialization after the InitializeComponent() call.
    End Sub


    ''' <summary>
    ''' Packs the sixteen DOW boxes into one value for port 0. Convert.ToUInt32 turns a checked box
    ''' into 1 and an unchecked one into 0, which is then shifted to the box's bit. For example,
    ''' DOW0, DOW3 and DOWF checked give 1 + 8 + 32768 = &amp;H8009. One call writes all sixteen
    ''' lines at once.
    ''' </summary>
    Private Sub btnDOWritePort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDOWritePort.Click
        Dim data As UInt32 = 0
        data = data Or (Convert.ToUInt32(DOWF.Checked) << 15)
        data = data Or (Convert.ToUInt32(DOWE.Checked) << 14)
        data = data Or (Convert.ToUInt32(DOWD.Checked) << 13)
        data = data Or (Convert.ToUInt32(DOWC.Checked) << 12)
        data = data Or (Convert.ToUInt32(DOWB.Checked) << 11)
        data = data Or (Convert.ToUInt32(DOWA.Checked) << 10)
        data = data Or (Convert.ToUInt32(DOW9.Checked) << 9)
        data = data Or (Convert.ToUInt32(DOW8.Checked) << 8)
        data = data Or (Convert.ToUInt32(DOW7.Checked) << 7)
        data = data Or (Convert.ToUInt32(DOW6.Checked) << 6)
        data = data Or (Convert.ToUInt32(DOW5.Checked) << 5)
        data = data Or (Convert.ToUInt32(DOW4.Checked) << 4)
        data = data Or (Convert.ToUInt32(DOW3.Checked) << 3)
        data = data Or (Convert.ToUInt32(DOW2.Checked) << 2)
        data = data Or (Convert.ToUInt32(DOW1.Checked) << 1)
        data = data Or (Convert.ToUInt32(DOW0.Checked) << 0)


        ' Write to the digital output port.
        USBDASK.UD_DO_WritePort(CardIDDlg.m_hCard, 0, data)
    End Sub

    Private Sub btnDOWriteLine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDOWriteLine.Click
        ' Write to digital output channel, write one bit to a signal digital output line.
        ' Each of lines 0~15 has only 1 bit, its value is the bit value in the port.
        ' 0~15 going to bit 0~15.
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 0, Convert.ToUInt16(DOW0.Checked))
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 1, Convert.ToUInt16(DOW1.Checked))
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 2, Convert.ToUInt16(DOW2.Checked))
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 3, Convert.ToUInt16(DOW3.Checked))
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 4, Convert.ToUInt16(DOW4.Checked))
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 5, Convert.ToUInt16(DOW5.Checked))
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 6, Convert.ToUInt16(DOW6.Checked))
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 7, Convert.ToUInt16(DOW7.Checked))
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 8, Convert.ToUInt16(DOW8.Checked))
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 9, Convert.ToUInt16(DOW9.Checked))
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 10, Convert.ToUInt16(DOWA.Checked))
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 11, Convert.ToUInt16(DOWB.Checked))
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 12, Convert.ToUInt16(DOWC.Checked))
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 13, Convert.ToUInt16(DOWD.Checked))
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 14, Convert.ToUInt16(DOWE.Checked))
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 15, Convert.ToUInt16(DOWF.Checked))
    End Sub

    ''' <summary>
    ''' Reads the whole output port in one call and unpacks it into the DOR boxes by the same bit
    ''' numbers the port write uses. A readback of &amp;H8009 checks only DORF, DOR3 and DOR0.
    ''' </summary>
    Private Sub btnDOReadPort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDOReadPort.Click
        Dim data As UInt32 = 0

        ' Read the digital output port.
        USBDASK.UD_DO_ReadPort(CardIDDlg.m_hCard, 0, data)
        ' Shifting right moves the wanted bit to position 0, and And 1 masks off every other bit.
        ' Convert.ToBoolean then gives True for 1 and False for 0.
        DORF.Checked = Convert.ToBoolean((data >> 15) And 1)
        DORE.Checked = Convert.ToBoolean((data >> 14) And 1)
        DORD.Checked = Convert.ToBoolean((data >> 13) And 1)
        DORC.Checked = Convert.ToBoolean((data >> 12) And 1)
        DORB.Checked = Convert.ToBoolean((data >> 11) And 1)
        DORA.Checked = Convert.ToBoolean((data >> 10) And 1)
        DOR9.Checked = Convert.ToBoolean((data >> 9) And 1)
        DOR8.Checked = Convert.ToBoolean((data >> 8) And 1)
        DOR7.Checked = Convert.ToBoolean((data >> 7) And 1)
        DOR6.Checked = Convert.ToBoolean((data >> 6) And 1)
        DOR5.Checked = Convert.ToBoolean((data >> 5) And 1)
        DOR4.Checked = Convert.ToBoolean((data >> 4) And 1)
        DOR3.Checked = Convert.ToBoolean((data >> 3) And 1)
        DOR2.Checked = Convert.ToBoolean((data >> 2) And 1)
        DOR1.Checked = Convert.ToBoolean((data >> 1) And 1)
        DOR0.Checked = Convert.ToBoolean((data >> 0) And 1)
    End Sub

    ''' <summary>
    ''' Reads each output line with its own call. Each line holds a single bit, so the resulting
    ''' boxes should match a port read made at the same moment.
    ''' </summary>
    Private Sub btnDOReadLine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDOReadLine.Click
        ' Each of lines 0~15 has only 1 bit, its value is the bit value in the port.
        Dim DOBit(15) As UInt16

        ' Read one bit from each digital output line.
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 0, DOBit(0))
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 1, DOBit(1))
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 2, DOBit(2))
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 3, DOBit(3))
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 4, DOBit(4))
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 5, DOBit(5))
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 6, DOBit(6))
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 7, DOBit(7))
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 8, DOBit(8))
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 9, DOBit(9))
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 10, DOBit(10))
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 11, DOBit(11))
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 12, DOBit(12))
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 13, DOBit(13))
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 14, DOBit(14))
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 15, DOBit(15))
        ' Assigning a UInt16 to Checked depends on VB's implicit conversion, where 0 becomes False
        ' and any nonzero value becomes True. DOBit(15) declares sixteen elements, indexes 0 to
        ' 15.
        DORF.Checked = DOBit(15)
        DORE.Checked = DOBit(14)
        DORD.Checked = DOBit(13)
        DORC.Checked = DOBit(12)
        DORB.Checked = DOBit(11)
        DORA.Checked = DOBit(10)
        DOR9.Checked = DOBit(9)
        DOR8.Checked = DOBit(8)
        DOR7.Checked = DOBit(7)
        DOR6.Checked = DOBit(6)
        DOR5.Checked = DOBit(5)
        DOR4.Checked = DOBit(4)
        DOR3.Checked = DOBit(3)
        DOR2.Checked = DOBit(2)
        DOR1.Checked = DOBit(1)
        DOR0.Checked = DOBit(0)
    End Sub

    ''' <summary>
    ''' Builds counter 0's control code from its check boxes. Bit &amp;H1 follows Ctr0EnFilter,
    ''' &amp;H2 follows Ctr0RstREC and &amp;H4 follows Ctr0RstFC. Bit &amp;H8 is set only when
    ''' Ctr0Pol is unchecked. For example, filter checked and polarity checked give 1; with every
    ''' box unchecked the code is 8.
    ''' </summary>
    Private Sub btnCtr0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCtr0.Click
        Dim nControlCode As UInt32

        ' The code starts at zero on each click, so nothing carries over from an earlier click.
        nControlCode = 0
        If Ctr0EnFilter.Checked Then
            nControlCode = nControlCode Or &H1
        End If
        If Ctr0RstREC.Checked Then
            nControlCode = nControlCode Or &H2
        End If
        If Ctr0RstFC.Checked Then
            nControlCode = nControlCode Or &H4
        End If
        If Ctr0Pol.Checked Then
            ' Or &H0 leaves the code unchanged. A checked polarity box therefore keeps bit 3
            ' clear; the polarity sense is inverted relative to the other three boxes.
            nControlCode = nControlCode Or &H0
        Else
            nControlCode = nControlCode Or &H8
        End If

        ' The second argument selects counter 0. The control code is sent as built, with no check
        ' of the result.
        USBDASK.UD_CTR_Control(CardIDDlg.m_hCard, 0, nControlCode)
    End Sub

    ''' <summary>
    ''' Same bit layout as counter 0, taken from the Ctr1 boxes and sent to counter 1. Any change to
    ''' the bit meanings should be made in both handlers so the two counters stay consistent.
    ''' </summary>
    Private Sub btnCtr1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCtr1.Click
        Dim nControlCode As UInt32

        nControlCode = 0
        If Ctr1EnFilter.Checked Then
            nControlCode = nControlCode Or &H1
        End If
        If Ctr1RstREC.Checked Then
            nControlCode = nControlCode Or &H2
        End If
        If Ctr1RstFC.Checked Then
            nControlCode = nControlCode Or &H4
        End If
        ' As for counter 0, checking Ctr1Pol leaves bit &H8 clear and unchecking it sets that bit.
        If Ctr1Pol.Checked Then
            nControlCode = nControlCode Or &H0
        Else
            nControlCode = nControlCode Or &H8
        End If

        ' Counter number 1 is the only difference from the counter 0 call.
        USBDASK.UD_CTR_Control(CardIDDlg.m_hCard, 1, nControlCode)
    End Sub

End Class
