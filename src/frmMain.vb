' Lists the installed printers, collects label size, margins, density and media options, and on
' Print sends one fixed sample shipping label through the shared clsSATOLIB instance. Load sets
' the defaults and fills the printer list, Research refreshes it, and Print is enabled only when
' at least one printer name was loaded. Printing connects, converts millimetre inputs to printer
' dots from the reported resolution, sends configuration and paper settings, draws text, barcodes,
' 2D codes, boxes and an image, then prints, ends the label and disconnects. The four size and
' margin boxes route each keystroke to pInputValidateFloat.
Imports System.Text

Public Class frmMain

    ''' <summary>
    ''' One library object is used by every handler and is released when the form is disposed.
    ''' </summary>
    Public SATOLIB As New clsSATOLIB()

#Region "Form events"

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitControls()
    End Sub


    Private Sub frmMain_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        SATOLIB = Nothing
    End Sub

    Private Sub InitControls()
        Try
            Dim size_mm As Double
            Dim str As New StringBuilder(256)

            ' GetDllVersion fills the 256-capacity buffer, and its Boolean result chooses between
            ' showing the version and showing "Unknown".
            If (SATOLIB.GetDllVersion(str)) Then
                lblDllVersion.Text = "Version " & str.ToString()
            Else
                lblDllVersion.Text = "Unknown"
            End If
            str = Nothing
            btnPrint.Enabled = Me.GetInstalledPrinter

            ' 101.6 x 152.4 mm is a 4 x 6 inch label.
            size_mm = 101.6
            ' The "###0.###" format keeps up to three decimals and drops trailing zeros, so 101.6
            ' is shown as "101.6".
            txtP_Width.Text = size_mm.ToString("###0.###")
            size_mm = 152.4
            txtP_Height.Text = size_mm.ToString("###0.###")

            txtMargin_X.Text = "0"
            txtMargin_Y.Text = "0"
            cmbSpeed.SelectedIndex = 0
            ' These select the first speed entry and the fourteenth density entry; the density
            ' text is later parsed as an integer, so those entries must be numeric.
            cmbDensity.SelectedIndex = 13

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when at least one name was added and selected; an exception or a library
    ''' result of zero or less gives False.
    ''' </summary>
    Private Function GetInstalledPrinter() As Boolean

        Try
            Dim s_Prtlist As StringBuilder

            Dim sub_str() As String

            ' The Finally block restores the default cursor on every exit, including the early
            ' Return.
            Cursor.Current = Cursors.WaitCursor

            ' The list is cleared first, so a refresh does not duplicate entries.
            cmbPrtList.Items.Clear()

            s_Prtlist = New StringBuilder(4096)

            If (SATOLIB.GetTELRIVIA_PrinterList(s_Prtlist) <= 0) Then Return False


            ' Names arrive joined by '^', so "A^B" becomes two items.
            sub_str = s_Prtlist.ToString.Split("^"c)

            cmbPrtList.Items.AddRange(sub_str)

            If (cmbPrtList.Items.Count > 0) Then
                cmbPrtList.SelectedIndex = 0
                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)

        Finally
            Cursor.Current = Cursors.Default
        End Try

        Return False
    End Function


    Private Sub btnResearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResearch.Click
        btnPrint.Enabled = Me.GetInstalledPrinter
    End Sub


    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Dim prt_name As String
        Dim density As Integer

        '===================================================
        '   Check & Set defaults
        '===================================================
        Try
            ' An empty box or a lone "." becomes "0", so the Double.Parse calls below do not fail
            ' on these inputs.
            If (txtP_Width.Text.Equals("") OrElse txtP_Width.Text.Equals(".")) Then txtP_Width.Text = "0"
            If (txtP_Height.Text.Equals("") OrElse txtP_Height.Text.Equals(".")) Then txtP_Height.Text = "0"
            If (txtMargin_X.Text.Equals("") OrElse txtMargin_X.Text.Equals(".")) Then txtMargin_X.Text = "0"
            If (txtMargin_Y.Text.Equals("") OrElse txtMargin_Y.Text.Equals(".")) Then txtMargin_Y.Text = "0"

        Catch ex As Exception
            MsgBox(ex.ToString)
            Return
        End Try


        '===================================================
        '   Connect Printer
        '===================================================
        prt_name = cmbPrtList.Text

        ' If the connection fails, nothing is sent and the handler ends.
        If (SATOLIB.ConnectPrinter(prt_name) = False) Then Return

        '===================================================
        '   Get the printer resolution 
        '===================================================
        Dim unit As Integer = 8
        Dim res As Integer = SATOLIB.GetPrinterResolution
        Dim scale As Integer = 1

        ' Dots per millimetre are derived from the resolution: 203 dpi / 25.4 = 7.99, which rounds
        ' to 8; 300 dpi rounds to 12; 600 dpi rounds to 24. The initial value of 8 is always
        ' overwritten.
        unit = Convert.ToInt32(Math.Round(res / 25.4F))
        ' Fonts and barcode sizes are given in dots rather than millimetres, so they are tripled
        ' at 600 dpi and above to keep their physical size.
        If (res >= 600) Then scale = 3

        ' For example, 101.6 mm × 8 = 812.8, and Convert.ToInt32 rounds this to 813 dots.
        Dim p_Width As Integer = Convert.ToInt32(Double.Parse(txtP_Width.Text) * unit)
        Dim p_Height As Integer = Convert.ToInt32(Double.Parse(txtP_Height.Text) * unit)
        Dim m_X As Integer = Convert.ToInt32(Double.Parse(txtMargin_X.Text) * unit)
        Dim m_Y As Integer = Convert.ToInt32(Double.Parse(txtMargin_Y.Text) * unit)



        Dim d_ty As Integer

        ' The selected density, 1 to 20.
        density = Convert.ToInt32(cmbDensity.Text)

        ' The media type code is 0 for gap, 2 for black mark and 1 for continuous; gap stays when
        ' neither other option is checked.
        d_ty = 0 '   gap sensor

        If (rdoBmark.Checked) Then
            d_ty = 2
        ElseIf (rdoContinuous.Checked) Then
            d_ty = 1
        End If


        ' All following commands are placed between StartLabel and EndLabel, with the buffer
        ' cleared at the start.
        SATOLIB.StartLabel()
        SATOLIB.ClearBuffer()

        If (rdoRewind.Checked) Then
            ' The rewind option is sent as a raw command before the character set, configuration
            ' and paper settings.
            SATOLIB.PrintDirect("RWDy", True)
        End If


        SATOLIB.SetCharacterset(0, 6)
        ' In VB, CInt(True) is -1, so the cut argument is -1 when rdoCut is checked and 0
        ' otherwise.
        SATOLIB.SetConfigOfPrinter(-1, density, 0, CInt(rdoCut.Checked), 0, True)
        SATOLIB.SetPaper(m_X, m_Y, p_Width, p_Height, d_ty, 0, 16)


        ' One of two raw commands is sent, depending on rdoDt.
        If (rdoDt.Checked = True) Then
            SATOLIB.PrintDirect("STd", True)
        Else
            SATOLIB.PrintDirect("STt", True)
        End If


        '======Text Topper name====
        SATOLIB.PrintTrueFont(2 * unit, 5 * unit, "Arial", 14, 0, True, True, False, "Sample Label-1", False)


        ' Positions are written in millimetres and multiplied by unit, so the layout keeps its
        ' physical size at any resolution.
        SATOLIB.PrintBlock(1 * unit, 10 * unit, 71 * unit, 11 * unit, 0, 0)

        '=====device font======
        SATOLIB.PrintDeviceFont(2 * unit, 12 * unit, 4, scale, scale, 0, False, "SHIP TO:")


        '=====device font======
        SATOLIB.PrintDeviceFont(2 * unit, 17 * unit, 3, scale, scale, 0, True, "EXAMPLE CORP")
        SATOLIB.PrintDeviceFont(2 * unit, 21 * unit, 2, scale, scale, 0, False, "Sample Building,")
        SATOLIB.PrintDeviceFont(2 * unit, 24 * unit, 2, scale, scale, 0, False, "1-2-3 Example Street,")
        SATOLIB.PrintDeviceFont(2 * unit, 27 * unit, 2, scale, scale, 0, False, "Springfield,")
        SATOLIB.PrintDeviceFont(2 * unit, 30 * unit, 2, scale, scale, 0, False, "000-0000, Exampleland")

        SATOLIB.PrintDeviceFont(3 * unit, 36 * unit, 1, scale, scale, 0, False, "POSTAL CODE")

        '===1d barcode=====
        SATOLIB.Print1DBarcode(3 * unit, 40 * unit, 0, 4 * scale, 6 * scale, 48 * scale, 0, 1, "1234567890")

        SATOLIB.PrintDeviceFont(3 * unit, 50 * unit, 1, scale, scale, 0, False, "AWB:")

        '===1d barcode=====
        SATOLIB.Print1DBarcode(3 * unit, 53 * unit, 4, 4 * scale, 8 * scale, 90 * scale, 0, 1, "8741493121")

        SATOLIB.PrintDeviceFont(4 * unit, 68 * unit, 1, scale, scale, 0, False, "WEIGHT:")
        SATOLIB.PrintDeviceFont(29 * unit, 68 * unit, 1, scale, scale, 0, False, "DELIVERY NO:")
        SATOLIB.PrintDeviceFont(53 * unit, 68 * unit, 1, scale, scale, 0, False, "DESTINATION")

        SATOLIB.PrintDeviceFont(3 * unit, 73 * unit, 5, scale, scale, 0, True, "30Kg")
        SATOLIB.PrintDeviceFont(26 * unit, 73 * unit, 5, scale, scale, 0, True, "425518")

        SATOLIB.PrintDeviceFont(55 * unit, 73 * unit, 5, scale, scale, 0, True, "ICN")

        '===Data Matrix=======
        Dim pdata As String

        Dim b_ty As Integer
        Dim X As Integer
        Dim Y As Integer


        ' The Data Matrix sits at 35 mm by 83 mm; X, Y and b_ty are reused for the QR code and the
        ' PDF417 code below.
        X = 35 * unit
        Y = 83 * unit

        b_ty = 4

        pdata = "Example Label Printer, This is for test."
        SATOLIB.PrintDataMatrix(X, Y, b_ty, False, 0, pdata)

        '===QR code=======
        X = 50 * unit
        Y = 83 * unit

        b_ty = 2

        Dim size2 As Integer = 4
        Dim pdata2 As String

        pdata2 = "QRCode sample test 123"

        ' The QR code shares the 83 mm row with the Data Matrix, offset to 50 mm across.
        SATOLIB.PrintQRCode(X, Y, b_ty, 2, size2, 0, pdata2)

        '===PDF417 Code=======
        X = 1 * unit
        Y = 114 * unit
        Dim max_row As Integer = 8
        Dim max_col As Integer = 8

        Dim pdata3 As String
        pdata3 = "Example Label Printer, This is for test."

        ' The PDF417 module dimensions, 3 and 14, are multiplied by scale in the same way as the
        ' 1D barcodes.
        SATOLIB.PrintPDF417(X, Y, max_row, max_col, 0, 0, False, 1, 3 * scale, 14 * scale, 0, pdata3)

        SATOLIB.PrintBlock(1 * unit, 80 * unit, 71 * unit, 112 * unit, 4, 4)
        ' The bitmap is named by a bare file name, so it is looked up relative to wherever the
        ' library resolves paths.
        SATOLIB.PrintImageLib(1 * unit, 122 * unit, "TELRIVIA.bmp", 0, False)


        ' Prints is sent after every drawing command, and EndLabel and DisconnectPrinter follow it
        ' in that order.
        SATOLIB.Prints(1, 1)

        SATOLIB.EndLabel()

        SATOLIB.DisconnectPrinter()

    End Sub


#End Region

#Region "Inputs validation"

    ''' <summary>
    ''' Width, height and both margins share the same keystroke filter.
    ''' </summary>
    Private Sub txtP_Width_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtP_Width.KeyPress
        pInputValidateFloat(e, sender)
    End Sub

    Private Sub txtP_Height_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtP_Height.KeyPress
        pInputValidateFloat(e, sender)
    End Sub

    Private Sub txtMargin_X_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMargin_X.KeyPress
        pInputValidateFloat(e, sender)
    End Sub

    Private Sub txtMargin_Y_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMargin_Y.KeyPress
        pInputValidateFloat(e, sender)
    End Sub

#End Region


End Class
