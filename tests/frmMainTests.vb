Imports System.Reflection

''' <summary>
''' The window's jobs, run through frmMain against the printer library's stand-in (stubs/) and a
''' printers folder that each test makes.
''' </summary>
Public Class frmMainTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test gets its own random folder under the
    ''' temp path.
    ''' </summary>
    Private ReadOnly sPrinters As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' Every form made through NewForm is kept here so Dispose can release it.
    ''' </summary>
    Private ReadOnly oForms As New List(Of frmMain)

    Public Sub New()
        Directory.CreateDirectory(sPrinters)
        ' This is set before any form is created, because a shown form lists its printers at
        ' start.
        Environment.SetEnvironmentVariable("SATOLIB_PRINTERS", sPrinters)
        ' The program starts in its output folder, where PrintImageLib finds TELRIVIA.bmp.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Forms are disposed before their printers folder is deleted.
        For Each oForm In oForms
            oForm.Dispose()
        Next
        ' The recursive delete also removes the printer subfolders and their received.txt files.
        Directory.Delete(sPrinters, True)
    End Sub

    Private Sub AddPrinter(ByVal sName As String, ByVal nDpi As Integer)
        Directory.CreateDirectory(Path.Combine(sPrinters, sName))
        ' A printer is a subfolder holding a "resolution" file with its dpi as text, such as
        ' "600".
        File.WriteAllText(Path.Combine(sPrinters, sName, "resolution"), nDpi.ToString())
    End Sub

    Private Function NewForm(ByVal bShow As Boolean) As frmMain
        Dim oForm As New frmMain()
        oForms.Add(oForm)
        ' Showing the form runs its start-up, which lists printers. The key test skips this and
        ' needs only the controls.
        If (bShow) Then oForm.Show()
        Return oForm
    End Function

    Private Shared Function Find(Of T As Control)(ByVal oForm As Form, ByVal sName As String) As T
        ' The search goes into nested containers. Index 0 throws if no control has that name,
        ' which fails the test.
        Return DirectCast(oForm.Controls.Find(sName, True)(0), T)
    End Function

    ''' <summary>Shows the window with one printer at nDpi, sets it up, presses Print and gives what the printer received.</summary>
    Private Function PrintLabel(ByVal nDpi As Integer, Optional ByVal SetUp As Action(Of frmMain) = Nothing) As String()
        AddPrinter("P", nDpi)
        Dim oForm As frmMain = NewForm(True)
        ' SetUp runs after Show, so its values replace the ones the form set at start.
        If (SetUp IsNot Nothing) Then SetUp(oForm)
        Find(Of Button)(oForm, "btnPrint").PerformClick()
        Return File.ReadAllLines(Path.Combine(sPrinters, "P", "received.txt"))
    End Function

    ''' <summary>Raises the box's KeyPress as typing does and tells whether the key was kept from the box.</summary>
    Private Shared Function KeyIsHandled(ByVal oBox As TextBox, ByVal cKey As Char) As Boolean
        Dim e As New KeyPressEventArgs(cKey)
        ' OnKeyPress is protected, so it is reached by reflection. Handlers receive this same args
        ' object, so Handled can be read afterwards.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(oBox, {e})
        Return e.Handled
    End Function

    <Fact>
    Public Sub SizeAndMarginBoxesTakeOnlyANumber()
        Dim oForm As frmMain = NewForm(False)

        For Each sName In {"txtP_Width", "txtMargin_Y"}
            Dim oBox As TextBox = Find(Of TextBox)(oForm, sName)
            oBox.Text = "12"
            Assert.False(KeyIsHandled(oBox, "7"c))
            Assert.False(KeyIsHandled(oBox, ChrW(Keys.Back)))
            ' With "12" in the box, the first dot is accepted.
            Assert.False(KeyIsHandled(oBox, "."c))
            Assert.True(KeyIsHandled(oBox, "a"c))
            oBox.Text = "12.5"
            ' Once the box holds "12.5", a second dot is refused.
            Assert.True(KeyIsHandled(oBox, "."c))
        Next
    End Sub

    <Fact>
    Public Sub StartListsThePrintersAndEnablesPrint()
        ' Printers are added in reverse name order, so the expected list shows they come back
        ' ordered by name.
        AddPrinter("B 600", 600)
        AddPrinter("A 203", 203)

        Dim oForm As frmMain = NewForm(True)

        Assert.Equal("Version 1.0 stand-in", Find(Of Label)(oForm, "lblDllVersion").Text)
        Dim oList As ComboBox = Find(Of ComboBox)(oForm, "cmbPrtList")
        Assert.Equal({"A 203", "B 600"}, oList.Items.Cast(Of String)())
        ' The first listed printer, "A 203", starts selected.
        Assert.Equal(0, oList.SelectedIndex)
        Assert.True(Find(Of Button)(oForm, "btnPrint").Enabled)
    End Sub

    <Fact>
    Public Sub StartWithNoPrinterLeavesPrintDisabled()
        Dim oForm As frmMain = NewForm(True)

        Assert.Empty(Find(Of ComboBox)(oForm, "cmbPrtList").Items)
        Assert.False(Find(Of Button)(oForm, "btnPrint").Enabled)
    End Sub

    <Fact>
    Public Sub SearchFindsAPrinterAddedAfterTheStart()
        Dim oForm As frmMain = NewForm(True)
        ' The printer appears only after the form has started, so it can be listed only by
        ' pressing the search button.
        AddPrinter("Late", 203)

        Find(Of Button)(oForm, "btnResearch").PerformClick()

        Assert.Equal({"Late"}, Find(Of ComboBox)(oForm, "cmbPrtList").Items.Cast(Of String)())
        Assert.True(Find(Of Button)(oForm, "btnPrint").Enabled)
    End Sub

    <Fact>
    Public Sub PrintSendsTheLabelComputedFromTheWindow()
        Dim sLines As String() = PrintLabel(203)

        ' The received log begins with {XA} and, per the last assertion, ends with Prints 1,1 then
        ' {XZ}.
        Assert.Equal("{XA}", sLines.First())
        Assert.Contains("SetConfigOfPrinter -1,14,0,0,0,1", sLines)
        ' At 203 dpi the window's paper size arrives as 813 by 1219 with media type 0.
        Assert.Contains("SetPaper 0,0,813,1219,0,0,16", sLines)
        Assert.Contains("STd", sLines)
        Assert.Contains("PrintDeviceFont 16,96,4,1,1,0,0,SHIP TO:", sLines)
        Assert.Contains("PrintImageLib 8,976,32,16", sLines)
        Assert.Equal({"Prints 1,1", "{XZ}"}, sLines.Skip(sLines.Length - 2))
    End Sub

    <Fact>
    Public Sub PrintSendsAnEmptyOrDotSizeAsZero()
        Dim sLines As String() = PrintLabel(203, Sub(oForm)
                                                      ' An empty width and a lone "." for the height both
                                                      ' pass the key filter and are sent as 0.
                                                      Find(Of TextBox)(oForm, "txtP_Width").Text = ""
                                                      Find(Of TextBox)(oForm, "txtP_Height").Text = "."
                                                  End Sub)

        Assert.Contains("SetPaper 0,0,0,0,0,0,16", sLines)
    End Sub

    <Fact>
    Public Sub PrintSendsBlackMarkAsMediaType2()
        ' Choosing the black mark option changes only the media type, from 0 to 2.
        Dim sLines As String() = PrintLabel(203, Sub(oForm) Find(Of RadioButton)(oForm, "rdoBmark").Checked = True)

        Assert.Contains("SetPaper 0,0,813,1219,2,0,16", sLines)
    End Sub

    <Fact>
    Public Sub PrintAt600DpiTriplesTheDeviceFont()
        Dim sLines As String() = PrintLabel(600)

        ' The same window values at 600 dpi become 2438 by 3658.
        Assert.Contains("SetPaper 0,0,2438,3658,0,0,16", sLines)
        Assert.Contains("PrintDeviceFont 48,288,4,3,3,0,0,SHIP TO:", sLines)
    End Sub

    <Fact>
    Public Sub PrintToARemovedPrinterSendsNothing()
        ' "Gone" sorts first, so it is the selected printer when the form starts.
        AddPrinter("Gone", 203)
        AddPrinter("Kept", 203)
        Dim oForm As frmMain = NewForm(True)
        ' The folder is removed after the list is built, so the window still shows "Gone" when
        ' Print is pressed.
        Directory.Delete(Path.Combine(sPrinters, "Gone"), True)

        Find(Of Button)(oForm, "btnPrint").PerformClick()

        Assert.False(Directory.Exists(Path.Combine(sPrinters, "Gone")))
        ' Nothing reaches the other printer either, so a failed connect does not fall back to the
        ' next entry.
        Assert.False(File.Exists(Path.Combine(sPrinters, "Kept", "received.txt")))
    End Sub

End Class
