' Exposes the label-printing functions of the native SATOLIB.dll to .NET as Declare statements,
' each published under an _x86 name that its Alias maps back to the DLL's own export name. None of
' the functions takes a printer handle, so the DLL itself holds the connection opened by
' ConnectPrinter_x86, and every later call acts on it until DisconnectPrinter_x86. Going by the
' existing comments, StartLabel_x86 sends {XA} and EndLabel_x86 sends {XZ} to frame one label,
' with layout, text, barcode and image calls placed between them. Results come back as a Boolean
' success flag, an Integer code, or text written into a caller-supplied StringBuilder.
Imports System.Runtime.InteropServices
Imports System.Text

''' <summary>
''' A Declare with no charset modifier marshals as ANSI under the platform calling convention, so
''' any String without MarshalAs, such as the file name in PrintBitmapLib_x86, is converted to the
''' system ANSI code page. Boolean arguments and results cross the boundary as 4-byte Win32 BOOL
''' values. GetTELRIVIA_PrinterList_x86 and GetDllVersion_x86 write into a StringBuilder buffer of
''' its current Capacity, so callers size that buffer before the call. The positive PrintDirect_x86
''' codes are distinct powers of two, so each one can be tested with And; for example, 72 And 64 is
''' nonzero and 72 And 8 is nonzero.
''' </summary>
Public Module mdlSATOLIB_x86
    ''=====================================
    ''    ConnectPrinter_x86
    ''-------------------------------------
    ''是否ブランチ接続しているプリンタに接続
    ''   [szPrinterName] - プリンタ名
    ''戻り値:Boolean
    ''         True       - 成功
    ''         False      - 失敗
    ''=====================================
    Public Declare Function ConnectPrinter_x86 Lib "SATOLIB.dll" Alias "ConnectPrinter" (<MarshalAs(UnmanagedType.LPStr)> ByVal szPrinterName As String) As Boolean

    ''=====================================
    ''    DisconnectPrinter_x86
    ''-------------------------------------
    ''プリンタ切断
    ''戻り値:Boolean
    ''         True       - 成功
    ''         False      - 失敗
    ''=====================================
    Public Declare Function DisconnectPrinter_x86 Lib "SATOLIB.dll" Alias "DisconnectPrinter" () As Boolean

    ''=====================================
    ''    StartLabel_x86
    ''-------------------------------------
    ''印刷開始文字コマンド"{XA}"送信
    ''
    ''戻り値:Boolean
    ''         True       - 成功
    ''         False      - 失敗
    ''=====================================
    Public Declare Function StartLabel_x86 Lib "SATOLIB.dll" Alias "StartLabel" () As Boolean

    ''=====================================
    ''    EndLabel_x86
    ''-------------------------------------
    ''印刷終了文字コマンド"{XZ}"送信
    ''=====================================
    Public Declare Sub EndLabel_x86 Lib "SATOLIB.dll" Alias "EndLabel" ()

    ''=====================================
    ''    GetTELRIVIA_PrinterList_x86
    ''-------------------------------------
    ''このPCにインストール済みのSATO Printer一覧を取得
    ''[out]strInstalledPrinter - Satoプリンタ名の組み合わせ
    ''
    ''戻り値:int
    ''     0   : 成功
    ''    -1   : 引数がNull
    ''    -2   : SATOプリンタが０件
    ''=====================================
    Public Declare Function GetTELRIVIA_PrinterList_x86 Lib "SATOLIB.dll" Alias "GetTELRIVIA_PrinterList" (ByVal strInstalledPrinter As StringBuilder) As Integer

    ''=====================================
    ''    GetDllVersion_x86
    ''-------------------------------------
    ''SATOLIB.DLLバージョン情報取得
    ''[out]strDllVersion - バージョン情報
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function GetDllVersion_x86 Lib "SATOLIB.dll" Alias "GetDllVersion" (ByVal strDllVersion As StringBuilder) As Boolean

    ''=====================================
    ''    GetPrinterResolution_x86
    ''-------------------------------------
    ''プリンタの解像度取得
    ''戻り値:int
    ''     0   : エラー
    ''   1以上  : 解像度の値
    ''=====================================
    Public Declare Function GetPrinterResolution_x86 Lib "SATOLIB.dll" Alias "GetPrinterResolution" () As Integer

    ''=====================================
    ''    Print1DBarcode_x86
    ''-------------------------------------
    ''1Dバーコード印刷
    ''from [nHorizontalPos] to [nRotation] : バーコードの 設定 (詳細はAPI仕様書)
    ''[pData] - 印字する値
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function Print1DBarcode_x86 Lib "SATOLIB.dll" Alias "Print1DBarcode" (ByVal nHorizontalPos As Integer, _
                                                              ByVal nVerticalPos As Integer, _
                                                              ByVal nBarcodeType As Integer, _
                                                              ByVal nNarrowBarWidth As Integer, _
                                                              ByVal nWideBarWidth As Integer, _
                                                              ByVal nBarcodeHeight As Integer, _
                                                              ByVal nRotation As Integer, _
                                                              ByVal nHRI As Integer, _
                                                              <MarshalAs(UnmanagedType.LPStr)> ByVal pData As String) As Boolean


    ''=====================================
    ''    PrintDeviceFont_x86
    ''-------------------------------------
    ''デバイスフォント印刷
    ''from [nHorizontalPos] to [szText] : 設定 (詳細はAPI仕様書)
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function PrintDeviceFont_x86 Lib "SATOLIB.dll" Alias "PrintDeviceFont" (ByVal nHorizontalPos As Integer, ByVal nVerticalPos As Integer, ByVal nFontName As Integer, ByVal nHorizontalMulti As Integer, ByVal nVerticalMulti As Integer, ByVal nRotation As Integer, ByVal bBold As Boolean, <MarshalAs(UnmanagedType.LPStr)> ByVal szText As String) As Boolean

    ''=====================================
    ''    PrintDeviceFontW_x86
    ''-------------------------------------
    ''デバイスフォント印刷
    ''from [nHorizontalPos] to [szText] : 設定 (詳細はAPI仕様書)
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function PrintDeviceFontW_x86 Lib "SATOLIB.dll" Alias "PrintDeviceFontW" (ByVal nHorizontalPos As Integer, ByVal nVerticalPos As Integer, ByVal nFontName As Integer, ByVal nHorizontalMulti As Integer, ByVal nVerticalMulti As Integer, ByVal nRotation As Integer, ByVal bBold As Boolean, <MarshalAs(UnmanagedType.LPWStr)> ByVal szText As String, ByVal nCodePage As Integer) As Boolean

    ''=====================================
    ''    SetConfigOfPrinter_x86
    ''-------------------------------------
    ''プリンタに印刷・カッター・ラベルの設定値を送信
    ''from [nSpeed] to [bBackFeeding] : 設定 (詳細はAPI仕様書)
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function SetConfigOfPrinter_x86 Lib "SATOLIB.dll" Alias "SetConfigOfPrinter" (ByVal nSpeed As Integer, ByVal nDensity As Integer, ByVal nOrientation As Integer, ByVal bAutoCut As Integer, ByVal nCuttingPeriod As Integer, ByVal bBackFeeding As Boolean) As Boolean

    ''=====================================
    ''    Prints_x86
    ''-------------------------------------
    ''プリンタに印刷
    ''[nLabelSet]           : 印刷ラベル枚数
    ''[nCopiesOfEachLabel]  : 一度に印刷するラベルの枚数
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function Prints_x86 Lib "SATOLIB.dll" Alias "Prints" (ByVal nLabelSet As Integer, ByVal nCopiesOfEachLabel As Integer) As Boolean

    ''=====================================
    ''    SetCharacterset_x86
    ''-------------------------------------
    ''文字セットの設定
    ''from [nInternationalCharacterSet] to [nCodePage] : 設定(詳細はAPI仕様書)
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function SetCharacterset_x86 Lib "SATOLIB.dll" Alias "SetCharacterset" (ByVal nInternationalCharacterSet As Integer, ByVal nCodepage As Integer) As Boolean

    ''=====================================
    ''    SetPaper_x86
    ''-------------------------------------
    ''用紙設定
    ''from [nHorizontalMagin] to [nGapLengthORThicknessOfBlackLine] : 設定(詳細はAPI仕様書)
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function SetPaper_x86 Lib "SATOLIB.dll" Alias "SetPaper" (ByVal nHorizontalMagin As Integer, ByVal nVerticalMargin As Integer, ByVal nPaperWidth As Integer, ByVal nPaperLength As Integer, ByVal nMediaType As Integer, ByVal nOffSet As Integer, ByVal nGapLengthORThicknessOfBlackLine As Integer) As Boolean

    ''=====================================
    ''    ClearBuffer_x86
    ''-------------------------------------
    ''受信バッファ削除
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function ClearBuffer_x86 Lib "SATOLIB.dll" Alias "ClearBuffer" () As Boolean

    ''=====================================
    ''    PrintBlock_x86
    ''-------------------------------------
    ''長方形印刷
    ''from [nHorizontalStartPos] to [nThickness] : 設定(詳細はAPI仕様書)
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function PrintBlock_x86 Lib "SATOLIB.dll" Alias "PrintBlock" (ByVal nHorizontalStartPos As Integer, ByVal nVerticalStartPos As Integer, ByVal nHorizontalEndPos As Integer, ByVal nVerticalEndPos As Integer, ByVal nOption As Integer, ByVal nThickness As Integer) As Boolean

    ''=====================================
    ''    PrintCircle_x86
    ''-------------------------------------
    ''円印刷
    ''from [nHorizontalStartPos] to [nMulti] : 設定(詳細はAPI仕様書)
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function PrintCircle_x86 Lib "SATOLIB.dll" Alias "PrintCircle" (ByVal nHorizontalStartPos As Integer, ByVal nVerticalStartPos As Integer, ByVal nDiameter As Integer, ByVal nMulti As Integer) As Boolean


    ''=====================================
    ''    PrintDirect_x86
    ''-------------------------------------
    ''ダイレクトデータ送信
    ''from [pDirectData] 入力文字(文字コードはSJIS)
    ''from [bAddCrLf] CR+LFを追加
    ''
    ''戻り値:Integer
    ''     -?   :エラー
    ''      0   :NoError    エラー情報なし
    ''      1   :AirError   通信エラー（RS/USB）
    ''      2   :SysError   システムエラー基板内のエラー
    ''      4   :MemError   メモリエラー１メモリの異常
    ''      8   :CutError   カッターエラー２カッター（刃）の異常
    ''     16   :HostError  ホスト側エラー３印刷中 カッターの爪が開いている
    ''     32   :TempError  温度エラー印刷頭の温度が異常温度
    ''     64   :PaperError ペーパーエンドラベル（紙）切れ
    ''    128   :TOFError   TOF不良TOFが検知できない    
    ''=====================================
    Public Declare Function PrintDirect_x86 Lib "SATOLIB.dll" Alias "PrintDirect" (<MarshalAs(UnmanagedType.LPStr)> ByVal pDirectData As String, ByVal bAddCrLf As Boolean) As Integer


    ''=====================================
    ''    WriteBuffer
    ''-------------------------------------
    ''ダイレクトデータ送信
    ''from [pDirectData] 改行入りの入力文字(文字コードはANSI)
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function WriteBuffer_x86 Lib "SATOLIB.dll" Alias "WriteBuffer" (<MarshalAs(UnmanagedType.LPStr)> ByVal pDirectData As String, ByVal nDataLength As Integer) As Boolean


    ''=====================================
    ''    PrintTrueFont_x86()
    ''-------------------------------------
    ''文字印字(TrueTypeFont)
    ''from [nXPos] to [bDataCompression] : 詳細はAPI仕様書
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function PrintTrueFont_x86 Lib "SATOLIB.dll" Alias "PrintTrueFont" (ByVal nXPos As Integer, _
                                                                 ByVal nYPos As Integer, _
                                                                 <MarshalAs(UnmanagedType.LPStr)> ByVal strFontName As String, _
                                                                 ByVal nFontSize As Integer, _
                                                                 ByVal nRotaion As Integer, _
                                                                 ByVal bItalic As Boolean, _
                                                                 ByVal bBold As Boolean, _
                                                                 ByVal bUnderline As Boolean, _
                                                                 <MarshalAs(UnmanagedType.LPStr)> ByVal strText As String, _
                                                                 ByVal bDataCompression As Boolean) As Boolean
    ''' <summary>
    ''' This is the wide-string twin of PrintTrueFont_x86, with the same ten parameters in the same
    ''' order. The only difference is that the font name and the text cross as UTF-16 (LPWStr)
    ''' instead of being converted to the ANSI code page. On a system whose ANSI code page cannot
    ''' represent a character, the ANSI form replaces that character with a question mark during
    ''' marshalling. For example, a Japanese string passed to PrintTrueFont_x86 on a code page 1252
    ''' system arrives as question marks, while here it reaches the DLL unchanged. The integer and
    ''' Boolean arguments are passed exactly as in the ANSI form.
    ''' </summary>
    Public Declare Function PrintTrueFontW_x86 Lib "SATOLIB.dll" Alias "PrintTrueFontW" (ByVal nXPos As Integer, _
                                                                 ByVal nYPos As Integer, _
                                                                 <MarshalAs(UnmanagedType.LPWStr)> ByVal strFontName As String, _
                                                                 ByVal nFontSize As Integer, _
                                                                 ByVal nRotaion As Integer, _
                                                                 ByVal bItalic As Boolean, _
                                                                 ByVal bBold As Boolean, _
                                                                 ByVal bUnderline As Boolean, _
                                                                 <MarshalAs(UnmanagedType.LPWStr)> ByVal strText As String, _
                                                                 ByVal bDataCompression As Boolean) As Boolean

    ''=====================================
    ''    PrintTrueFontLib_x86()
    ''-------------------------------------
    ''文字印字(TrueTypeFont)
    ''from [nXPos] to [bDataCompression] : 詳細はAPI仕様書
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function PrintTrueFontLib_x86 Lib "SATOLIB.dll" Alias "PrintTrueFontLib" (ByVal nXPos As Integer, _
                                                                 ByVal nYPos As Integer, _
                                                                 <MarshalAs(UnmanagedType.LPStr)> ByVal strFontName As String, _
                                                                 ByVal nFontSize As Integer, _
                                                                 ByVal nRotaion As Integer, _
                                                                 ByVal bItalic As Boolean, _
                                                                 ByVal bBold As Boolean, _
                                                                 ByVal bUnderline As Boolean, _
                                                                 <MarshalAs(UnmanagedType.LPStr)> ByVal strText As String, _
                                                                 ByVal bDataCompression As Boolean) As Boolean
    ''' <summary>
    ''' This is the wide-string twin of PrintTrueFontLib_x86: the font name and the text are sent as
    ''' UTF-16, while every other argument keeps its type and position. A Declare binds arguments to
    ''' the native export by position, not by name. Renaming a VB parameter such as nRotaion is
    ''' therefore harmless, but reordering the parameters silently sends values to the wrong native
    ''' slots, because most neighbours share the Integer or Boolean type and still compile. The
    ''' three style flags bItalic, bBold and bUnderline, plus bDataCompression, each travel as a
    ''' 4-byte BOOL.
    ''' </summary>
    Public Declare Function PrintTrueFontLibW_x86 Lib "SATOLIB.dll" Alias "PrintTrueFontLibW" (ByVal nXPos As Integer, _
                                                                 ByVal nYPos As Integer, _
                                                                 <MarshalAs(UnmanagedType.LPWStr)> ByVal strFontName As String, _
                                                                 ByVal nFontSize As Integer, _
                                                                 ByVal nRotaion As Integer, _
                                                                 ByVal bItalic As Boolean, _
                                                                 ByVal bBold As Boolean, _
                                                                 ByVal bUnderline As Boolean, _
                                                                 <MarshalAs(UnmanagedType.LPWStr)> ByVal strText As String, _
                                                                 ByVal bDataCompression As Boolean) As Boolean
    ''=====================================
    ''    PrintTrueFontLibWithAlign_x86()
    ''-------------------------------------
    ''文字印字(TrueTypeFont)
    ''from [nXPos] to [bDataCompression] : 詳細はAPI仕様書
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function PrintTrueFontLibWithAlign_x86 Lib "SATOLIB.dll" Alias "PrintTrueFontLibWithAlign" (ByVal nXPos As Integer, _
                                                                 ByVal nYPos As Integer, _
                                                                 <MarshalAs(UnmanagedType.LPStr)> ByVal strFontName As String, _
                                                                 ByVal nFontSize As Integer, _
                                                                 ByVal nRotaion As Integer, _
                                                                 ByVal bItalic As Boolean, _
                                                                 ByVal bBold As Boolean, _
                                                                 ByVal bUnderline As Boolean, _
                                                                 <MarshalAs(UnmanagedType.LPStr)> ByVal strText As String, _
                                                                 ByVal nPrintWidth As Integer, _
                                                                 ByVal nAlignment As Integer, _
                                                                 ByVal bDataCompression As Boolean) As Boolean

    ''' <summary>
    ''' This is the wide-string twin of PrintTrueFontLibWithAlign_x86, which extends
    ''' PrintTrueFontLib with nPrintWidth and nAlignment placed between the text and
    ''' bDataCompression. Both new arguments are Integer, so swapping them at a call site compiles
    ''' without complaint but sends the width value as the alignment and the alignment value as the
    ''' width. Only the font name and the text are marshalled as UTF-16, so text that the ANSI code
    ''' page cannot hold, such as Japanese on a Western system, reaches the DLL intact. The
    ''' remaining integer and Boolean arguments match the ANSI form one for one.
    ''' </summary>
    Public Declare Function PrintTrueFontLibWithAlignW_x86 Lib "SATOLIB.dll" Alias "PrintTrueFontLibWithAlignW" (ByVal nXPos As Integer, _
                                                                 ByVal nYPos As Integer, _
                                                                 <MarshalAs(UnmanagedType.LPWStr)> ByVal strFontName As String, _
                                                                 ByVal nFontSize As Integer, _
                                                                 ByVal nRotaion As Integer, _
                                                                 ByVal bItalic As Boolean, _
                                                                 ByVal bBold As Boolean, _
                                                                 ByVal bUnderline As Boolean, _
                                                                 <MarshalAs(UnmanagedType.LPWStr)> ByVal strText As String, _
                                                                 ByVal nPrintWidth As Integer, _
                                                                 ByVal nAlignment As Integer, _
                                                                 ByVal bDataCompression As Boolean) As Boolean

    ''=====================================
    ''    PrintVectorFont_x86()
    ''-------------------------------------
    ''文字印字(VectorFont)
    ''from [nXPos] to [pData] : 設定(詳細はAPI仕様書)
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function PrintVectorFont_x86 Lib "SATOLIB.dll" Alias "PrintVectorFont" (ByVal nXPos As Integer, ByVal nYPos As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal strFontSelection As String, ByVal nFontWidth As Integer, ByVal nFontHeight As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal strRightSideCharSpacing As String, ByVal bBold As Boolean, ByVal bReversePrinting As Boolean, ByVal bTextStyle As Boolean, ByVal nRotation As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal strTextAlignment As String, ByVal nTextDirection As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal pData As String) As Boolean
    ''' <summary>
    ''' Unlike the TrueType wide variants, this declaration sends only pData as UTF-16. The font
    ''' selection, the right-side character spacing and the text alignment strings stay LPStr and
    ''' are still converted to the ANSI code page. Those three setting strings are therefore limited
    ''' to characters the system code page can represent, while the printed text itself is not. Like
    ''' PrintDeviceFontW_x86, it adds a trailing nCodePage Integer after the text that the ANSI
    ''' PrintVectorFont_x86 lacks. The bBold, bReversePrinting and bTextStyle flags cross as 4-byte
    ''' BOOL values in the same positions as in the ANSI form.
    ''' </summary>
    Public Declare Function PrintVectorFontW_x86 Lib "SATOLIB.dll" Alias "PrintVectorFontW" (ByVal nXPos As Integer, ByVal nYPos As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal strFontSelection As String, ByVal nFontWidth As Integer, ByVal nFontHeight As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal strRightSideCharSpacing As String, ByVal bBold As Boolean, ByVal bReversePrinting As Boolean, ByVal bTextStyle As Boolean, ByVal nRotation As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal strTextAlignment As String, ByVal nTextDirection As Integer, <MarshalAs(UnmanagedType.LPWStr)> ByVal pData As String, ByVal nCodePage As Integer) As Boolean

    ''=====================================
    ''    PrintPDF417_x86()
    ''-------------------------------------
    ''二次元バーコード印刷(PDF417)
    ''from [nXPos] to [pData] : 設定(詳細はAPI仕様書)
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function PrintPDF417_x86 Lib "SATOLIB.dll" Alias "PrintPDF417" (ByVal nXPos As Integer, ByVal nYPos As Integer, ByVal nMaxRow As Integer, ByVal nMaxCol As Integer, ByVal nECLevel As Integer, ByVal nDataType As Integer, ByVal bHRI As Boolean, ByVal nOriginPoint As Integer, ByVal nModuleWidth As Integer, ByVal nBarHeight As Integer, ByVal nRotation As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal pData As String) As Boolean

    ''=====================================
    ''    PrintMaxiCode_x86()
    ''-------------------------------------
    ''二次元バーコード印刷(MaxiCode)
    ''from [nXPos] to [pData] : 設定(詳細はAPI仕様書)
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function PrintMaxiCode_x86 Lib "SATOLIB.dll" Alias "PrintMaxiCode" (ByVal nXPos As Integer, ByVal nYPos As Integer, ByVal nMode As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal pData As String) As Boolean


    ''=====================================
    ''    PrintDataMatrix_x86()
    ''-------------------------------------
    ''二次元バーコード印刷(DataMatrix)
    ''from [nXPos] to [pData] : 設定(詳細はAPI仕様書)
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function PrintDataMatrix_x86 Lib "SATOLIB.dll" Alias "PrintDataMatrix" (ByVal nXPos As Integer, ByVal nYPos As Integer, ByVal nSize As Integer, ByVal bReverse As Boolean, ByVal nRotation As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal pData As String) As Boolean


    ''=====================================
    ''    PrintQRCode_x86()
    ''-------------------------------------
    ''二次元バーコード印刷(QRCode)
    ''from [nXPos] to [pData] : 設定(詳細はAPI仕様書)
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function PrintQRCode_x86 Lib "SATOLIB.dll" Alias "PrintQRCode" (ByVal nXPos As Integer, ByVal nYPos As Integer, ByVal nModel As Integer, ByVal nECCLevel As Integer, ByVal nSize As Integer, ByVal nRotation As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal pData As String) As Boolean

    ''=====================================
    ''    PrintBitmap_x86()
    ''-------------------------------------
    ''ビットマップファイル印刷
    ''from [nXPos] to [pBitmapFilename] : 設定(詳細はAPI仕様書)
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function PrintBitmapLib_x86 Lib "SATOLIB.dll" Alias "PrintBitmap" (ByVal nHorizontalStartPos As Integer, ByVal nVerticalStartPos As Integer, ByVal pBitmapFilename As String) As Boolean

    ''=====================================
    ''    PrintImageLib_x86()
    ''-------------------------------------
    ''イメージファイル印刷
    ''from [nXPos] to [pBitmapFilename] : 設定(詳細はAPI仕様書)
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function PrintImageLib_x86 Lib "SATOLIB.dll" Alias "PrintImageLib" (ByVal nHorizontalStartPos As Integer, ByVal nVerticalStartPos As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal pBitmapFilename As String, ByVal nDither As Integer, ByVal bDataCompression As Boolean) As Boolean

    ''=====================================
    ''    PrintImageLibW_x86()
    ''-------------------------------------
    ''イメージファイル印刷
    ''from [nXPos] to [pBitmapFilename] : 設定(詳細はAPI仕様書)
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function PrintImageLibW_x86 Lib "SATOLIB.dll" Alias "PrintImageLibW" (ByVal nHorizontalStartPos As Integer, ByVal nVerticalStartPos As Integer, <MarshalAs(UnmanagedType.LPWStr)> ByVal pBitmapFilename As String, ByVal nDither As Integer, ByVal bDataCompression As Boolean) As Boolean


    ''=====================================
    ''    PrintImageLibWithSize_x86()
    ''-------------------------------------
    ''イメージファイル印刷(サイズ変更)
    ''from [nXPos] to [pBitmapFilename] : 設定(詳細はAPI仕様書)
    ''
    ''戻り値:Boolean
    ''     True   :成功
    ''     False  :失敗
    ''=====================================
    Public Declare Function PrintImageLibWithSize_x86 Lib "SATOLIB.dll" Alias "PrintImageLibWithSize" (ByVal nHorizontalStartPos As Integer, ByVal nVerticalStartPos As Integer, ByVal nNewWidth As Integer, ByVal nNewHeight As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal pBitmapFilename As String, ByVal nDither As Integer, ByVal bDataCompression As Boolean) As Boolean

End Module
