Imports System.Text

''' <summary>
''' Hands each call of frmMain to the matching declaration in mdlSATOLIB_x86 and gives back its result.
''' </summary>
Public Class clsSATOLIB

    ''' <summary>
    ''' The same StringBuilder object is passed on, so the version text the library writes into it
    ''' is what the caller reads afterwards; the Boolean comes back unchanged.
    ''' </summary>
    Public Function GetDllVersion(ByVal strDllVersion As StringBuilder) As Boolean
        Return GetDllVersion_x86(strDllVersion)
    End Function

    ''' <summary>
    ''' The library gives 0 on success, with the names joined by "^" in the buffer; this gives the
    ''' number of those names instead. Its error codes (-1, -2) are given back as they are.
    ''' </summary>
    Public Function GetTELRIVIA_PrinterList(ByVal strInstalledPrinter As StringBuilder) As Integer
        ' The buffer is filled by the library call, so it must be read only after this line, and
        ' only on success.
        Dim nResult As Integer = GetTELRIVIA_PrinterList_x86(strInstalledPrinter)
        ' Any nonzero result ends the call here, so the buffer is never split unless the library
        ' reported 0.
        If (nResult <> 0) Then Return nResult

        ' For example, "A 203^B 600" splits into two names and gives 2. Split always returns at
        ' least one element, so a success gives 1 or more.
        Return strInstalledPrinter.ToString.Split("^"c).Length
    End Function

    Public Function ConnectPrinter(ByVal szPrinterName As String) As Boolean
        ' The class adds no check of its own, so a False here reaches the caller as it is.
        Return ConnectPrinter_x86(szPrinterName)
    End Function

    Public Function DisconnectPrinter() As Boolean
        Return DisconnectPrinter_x86()
    End Function

    Public Function GetPrinterResolution() As Integer
        ' The resolution is returned as the library reports it. In the tests, a printer set up at
        ' 203 or 600 dpi leads the window to different SetPaper and PrintDeviceFont values.
        Return GetPrinterResolution_x86()
    End Function

    Public Function StartLabel() As Boolean
        Return StartLabel_x86()
    End Function

    Public Sub EndLabel()
        ' There is no result to pass on, so nothing from this step reaches the caller.
        EndLabel_x86()
    End Sub

    Public Function ClearBuffer() As Boolean
        Return ClearBuffer_x86()
    End Function

    Public Function PrintDirect(ByVal pDirectData As String, ByVal bAddCrLf As Boolean) As Integer
        ' bAddCrLf and the data are handed over unchanged, and the Integer result is returned as
        ' is.
        Return PrintDirect_x86(pDirectData, bAddCrLf)
    End Function

    Public Function SetCharacterset(ByVal nInternationalCharacterSet As Integer, ByVal nCodepage As Integer) As Boolean
        Return SetCharacterset_x86(nInternationalCharacterSet, nCodepage)
    End Function

    Public Function SetConfigOfPrinter(ByVal nSpeed As Integer, ByVal nDensity As Integer, ByVal nOrientation As Integer, ByVal bAutoCut As Integer, ByVal nCuttingPeriod As Integer, ByVal bBackFeeding As Boolean) As Boolean
        ' bAutoCut is an Integer while bBackFeeding is a Boolean. Both are passed through without
        ' conversion, so callers must supply the types the declaration expects.
        Return SetConfigOfPrinter_x86(nSpeed, nDensity, nOrientation, bAutoCut, nCuttingPeriod, bBackFeeding)
    End Function

    Public Function SetPaper(ByVal nHorizontalMagin As Integer, ByVal nVerticalMargin As Integer, ByVal nPaperWidth As Integer, ByVal nPaperLength As Integer, ByVal nMediaType As Integer, ByVal nOffSet As Integer, ByVal nGapLengthORThicknessOfBlackLine As Integer) As Boolean
        ' No unit conversion happens here. At 203 dpi the window sends width 813 and length 1219,
        ' and at 600 dpi it sends 2438 and 3658, so scaling is done before this call.
        Return SetPaper_x86(nHorizontalMagin, nVerticalMargin, nPaperWidth, nPaperLength, nMediaType, nOffSet, nGapLengthORThicknessOfBlackLine)
    End Function

    Public Function PrintTrueFont(ByVal nXPos As Integer, ByVal nYPos As Integer, ByVal strFontName As String, ByVal nFontSize As Integer, ByVal nRotaion As Integer, ByVal bItalic As Boolean, ByVal bBold As Boolean, ByVal bUnderline As Boolean, ByVal strText As String, ByVal bDataCompression As Boolean) As Boolean
        Return PrintTrueFont_x86(nXPos, nYPos, strFontName, nFontSize, nRotaion, bItalic, bBold, bUnderline, strText, bDataCompression)
    End Function

    Public Function PrintBlock(ByVal nHorizontalStartPos As Integer, ByVal nVerticalStartPos As Integer, ByVal nHorizontalEndPos As Integer, ByVal nVerticalEndPos As Integer, ByVal nOption As Integer, ByVal nThickness As Integer) As Boolean
        Return PrintBlock_x86(nHorizontalStartPos, nVerticalStartPos, nHorizontalEndPos, nVerticalEndPos, nOption, nThickness)
    End Function

    Public Function PrintDeviceFont(ByVal nHorizontalPos As Integer, ByVal nVerticalPos As Integer, ByVal nFontName As Integer, ByVal nHorizontalMulti As Integer, ByVal nVerticalMulti As Integer, ByVal nRotation As Integer, ByVal bBold As Boolean, ByVal szText As String) As Boolean
        ' The multipliers arrive already scaled: 1 at 203 dpi and 3 at 600 dpi in the tests, with
        ' the positions 16,96 becoming 48,288.
        Return PrintDeviceFont_x86(nHorizontalPos, nVerticalPos, nFontName, nHorizontalMulti, nVerticalMulti, nRotation, bBold, szText)
    End Function

    Public Function Print1DBarcode(ByVal nHorizontalPos As Integer, ByVal nVerticalPos As Integer, ByVal nBarcodeType As Integer, ByVal nNarrowBarWidth As Integer, ByVal nWideBarWidth As Integer, ByVal nBarcodeHeight As Integer, ByVal nRotation As Integer, ByVal nHRI As Integer, ByVal pData As String) As Boolean
        Return Print1DBarcode_x86(nHorizontalPos, nVerticalPos, nBarcodeType, nNarrowBarWidth, nWideBarWidth, nBarcodeHeight, nRotation, nHRI, pData)
    End Function

    Public Function PrintDataMatrix(ByVal nXPos As Integer, ByVal nYPos As Integer, ByVal nSize As Integer, ByVal bReverse As Boolean, ByVal nRotation As Integer, ByVal pData As String) As Boolean
        Return PrintDataMatrix_x86(nXPos, nYPos, nSize, bReverse, nRotation, pData)
    End Function

    Public Function PrintQRCode(ByVal nXPos As Integer, ByVal nYPos As Integer, ByVal nModel As Integer, ByVal nECCLevel As Integer, ByVal nSize As Integer, ByVal nRotation As Integer, ByVal pData As String) As Boolean
        Return PrintQRCode_x86(nXPos, nYPos, nModel, nECCLevel, nSize, nRotation, pData)
    End Function

    Public Function PrintPDF417(ByVal nXPos As Integer, ByVal nYPos As Integer, ByVal nMaxRow As Integer, ByVal nMaxCol As Integer, ByVal nECLevel As Integer, ByVal nDataType As Integer, ByVal bHRI As Boolean, ByVal nOriginPoint As Integer, ByVal nModuleWidth As Integer, ByVal nBarHeight As Integer, ByVal nRotation As Integer, ByVal pData As String) As Boolean
        Return PrintPDF417_x86(nXPos, nYPos, nMaxRow, nMaxCol, nECLevel, nDataType, bHRI, nOriginPoint, nModuleWidth, nBarHeight, nRotation, pData)
    End Function

    Public Function PrintImageLib(ByVal nHorizontalStartPos As Integer, ByVal nVerticalStartPos As Integer, ByVal pBitmapFilename As String, ByVal nDither As Integer, ByVal bDataCompression As Boolean) As Boolean
        ' The file name is passed as given. The tests set the current directory to the output
        ' folder before PrintImageLib is called with the bitmap's name.
        Return PrintImageLib_x86(nHorizontalStartPos, nVerticalStartPos, pBitmapFilename, nDither, bDataCompression)
    End Function

    Public Function Prints(ByVal nLabelSet As Integer, ByVal nCopiesOfEachLabel As Integer) As Boolean
        ' In the tests, Prints is the last logged call before the closing {XZ}, after every
        ' drawing call.
        Return Prints_x86(nLabelSet, nCopiesOfEachLabel)
    End Function

End Class
