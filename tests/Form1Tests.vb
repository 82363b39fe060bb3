' Drives Form1 as the program shows it: text boxes are set, buttons clicked, controls read.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test assigns the form it starts here, so Dispose can release it; xUnit builds a new
    ''' instance of this class for every test and disposes it afterwards.
    ''' </summary>
    Private Form As Form1

    ''' <summary>
    ''' Opens the current user's settings subkey, creating it if absent. The tests store Locator1
    ''' and Zoom there before Start, and the form shows them on load.
    ''' </summary>
    Private Shared Function Key() As RegistryKey
        Return Registry.CurrentUser.CreateSubKey("Software\RalmeVio\LocatorRechner2")
    End Function

    Private Shared Sub Store(name As String, value As Object)
        Using k = Key()
            ' Passing Nothing deletes the value so the form starts without it. DeleteValue's False
            ' argument keeps an already absent value from throwing.
            If value Is Nothing Then k.DeleteValue(name, False) Else k.SetValue(name, value)
        End Using
    End Sub

    ''' <summary>
    ''' Returns Nothing when the value is absent, so the tests can check that a click did not write
    ''' one.
    ''' </summary>
    Private Shared Function Stored(name As String) As Object
        Using k = Key()
            Return k.GetValue(name)
        End Using
    End Function

    Private Shared Function Start() As Form1
        Dim f As New Form1()
        ' Show makes the form's Load run, which reads the stored settings.
        f.Show()
        Return f
    End Function

    ' Runs the action while a timer closes each message box that it opens; returns their texts.
    Private Shared Function Messages(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        ' The timer only ticks while a message loop runs, here the modal loop of the box the
        ' action opens. Closing the box lets the action return, and disposing the timer stops it.
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each box In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                       ' The message text is only kept in the box's private
                                       ' msgbox_text field, so it is read by reflection.
                                       texts.Add(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
                                       box.Close()
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
        Return texts
    End Function

    ' Runs the action and waits until the map that it asks for has loaded or failed.
    Private Sub WaitForMap(action As Action)
        Dim loaded = False
        ' The handler is attached before the action so a load that finishes at once is not missed.
        Dim handler As System.ComponentModel.AsyncCompletedEventHandler = Sub() loaded = True
        AddHandler Form.Karte.LoadCompleted, handler
        action()
        Dim deadline = Now.AddSeconds(20)
        While Not loaded AndAlso Now < deadline
            ' The map loads asynchronously and raises LoadCompleted through the message loop, so
            ' the wait must pump events rather than only sleep.
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        ' Detaching keeps a later wait from being set by this handler.
        RemoveHandler Form.Karte.LoadCompleted, handler
        Assert.True(loaded, "the map did not load")
    End Sub

    ' Raises a control's event as the user's action does, through its protected On... method.
    Private Shared Sub Raise(control As Control, method As String, e As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {e})
    End Sub

    Private Sub ReleaseZoomBar()
        ' A left-button release at 0,0 acts as the end of a drag. The tests set Value first, since
        ' the form reacts on the release.
        Raise(Form.ZoomBar, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Form is still Nothing when a test fails before Start.
        If Form IsNot Nothing Then Form.Dispose()
    End Sub

    <Fact>
    Public Sub StartRestoresLocator1AndZoom()
        Store("Locator1", "JO40AA")
        Store("Zoom", 5)
        Form = Start()
        Assert.Equal("LocatorBerechnung 2.0", Form.Text)
        Assert.Equal("JO40AA", Form.loca1.Text)
        Assert.Equal("", Form.loca2.Text)
        Assert.Equal(5, Form.ZoomBar.Value)
        ' The first form is released before a second one reads the settings again.
        Form.Dispose()

        Store("Locator1", Nothing)
        Store("Zoom", Nothing)
        Form = Start()
        Assert.Equal("", Form.loca1.Text)
        ' Without stored values the form starts with an empty locator and zoom 9.
        Assert.Equal(9, Form.ZoomBar.Value)
    End Sub

    <Fact>
    Public Sub BerechnungShowsDistanceBearingAndMapAndStoresLocator1()
        ' A different value is stored first, so the later check proves the click wrote Locator1.
        Store("Locator1", "AA00AA")
        Form = Start()
        Form.loca1.Text = "JO51LM"
        Form.loca2.Text = "JN58TD"
        WaitForMap(AddressOf Form.Button1.PerformClick)
        Assert.Equal(" 378 Km", Form.EntfernungTXT.Text)
        Assert.Equal(" 172.5 Grad", Form.RichtungTXT.Text)
        Assert.Equal(" Ergebnis: JO51LM => JN58TD ", Form.GroupBox2.Text)
        Assert.NotNull(Form.WinkelPix.Image)
        Assert.Equal("http://maps.google.com/maps/api/staticmap?size=480x480&markers=color:blue|label:1| 51.5208333333333, 10.9583333333333&markers=color:blue|label:2| 48.1458333333333, 11.625&visible= 51.5208333333333, 10.9583333333333| 48.1458333333333, 11.625&sensor=false", Form.Karte.ImageLocation)
        Assert.Equal("JO51LM", Stored("Locator1"))

        ' With LocSave1 cleared the result is still computed, but Locator1 keeps its stored value.
        Form.LocSave1.Checked = False
        Form.loca1.Text = "JO40AA"
        Form.Button1.PerformClick()
        Assert.Equal(" Ergebnis: JO40AA => JN58TD ", Form.GroupBox2.Text)
        Assert.Equal("JO51LM", Stored("Locator1"))
    End Sub

    ' The bearing's other branches: target to the west (the last compass image), due south, same
    ' point; and a locator in lowercase letters.
    <Theory>
    <InlineData("jn58td", " 378 Km", " 172.5 Grad")>
    <InlineData("JP51KM", " 1111.2 Km", " 359.8 Grad")>
    <InlineData("JO51LA", " 55.6 Km", " 180 Grad")>
    <InlineData("JO51LM", " 0 Km", " 0 Grad")>
    Public Sub BearingWestSouthAndSamePoint(target As String, distance As String, bearing As String)
        Form = Start()
        Form.loca1.Text = "JO51LM"
        Form.loca2.Text = target
        ' JO51LA lies in the same square but at subsquare A, half a degree further south, giving
        ' 55.6 Km at 180 degrees. JP51KM lies ten degrees north and slightly west, giving 359.8
        ' degrees.
        Form.Button1.PerformClick()
        Assert.Equal(distance, Form.EntfernungTXT.Text)
        Assert.Equal(bearing, Form.RichtungTXT.Text)
        Assert.NotNull(Form.WinkelPix.Image)
    End Sub

    <Fact>
    Public Sub InvalidLocatorShowsMessageAndComputesNothing()
        Store("Locator1", "AA00AA")
        Form = Start()
        Form.loca1.Text = "JO51LM"
        ' A five-character locator is rejected before anything is computed or stored.
        Form.loca2.Text = "JO51L"
        Assert.Equal({"Ungültige Eingabe: JO51L"}, Messages(AddressOf Form.Button1.PerformClick))
        Assert.Equal("--", Form.EntfernungTXT.Text)
        Assert.Equal("AA00AA", Stored("Locator1"))
    End Sub

    <Fact>
    Public Sub KarteShowsTheMapOfEachLocatorAndEnablesTheZoomBar()
        Store("Zoom", 9)
        Form = Start()
        Form.loca1.Text = "JO51LM"
        Form.loca2.Text = "JN58TD"
        ' Button2 centres the map on the first locator at the stored zoom with one marker, and it
        ' enables the zoom bar.
        WaitForMap(AddressOf Form.Button2.PerformClick)
        Assert.Equal("http://maps.google.com/maps/api/staticmap?size=480x480&zoom= 9&center= 51.5208333333333, 10.9583333333333&markers=color:blue|label:1| 51.5208333333333, 10.9583333333333&sensor=false", Form.Karte.ImageLocation)
        Assert.True(Form.ZoomBar.Enabled)
        WaitForMap(AddressOf Form.Button3.PerformClick)
        Assert.Equal("http://maps.google.com/maps/api/staticmap?size=480x480&zoom= 9&center= 48.1458333333333, 11.625&markers=color:blue|label:2| 48.1458333333333, 11.625&sensor=false", Form.Karte.ImageLocation)
    End Sub

    <Fact>
    Public Sub ZoomBarReleaseStoresZoomAndReloadsOnlyASingleMap()
        Store("Zoom", 12)
        Form = Start()
        Form.loca2.Text = "JN58TD"
        WaitForMap(AddressOf Form.Button3.PerformClick)
        ' With the first locator empty, Button3's map carries no marker. The reload after the
        ' release expects marker 2.
        Assert.Equal("http://maps.google.com/maps/api/staticmap?size=480x480&zoom= 12&center= 48.1458333333333, 11.625&sensor=false", Form.Karte.ImageLocation)
        Form.ZoomBar.Value = 5
        WaitForMap(AddressOf ReleaseZoomBar)
        Assert.Equal(5, Stored("Zoom"))
        Assert.Equal("http://maps.google.com/maps/api/staticmap?size=480x480&zoom= 5&center= 48.1458333333333, 11.625&markers=color:blue|label:2| 48.1458333333333, 11.625&sensor=false", Form.Karte.ImageLocation)

        Form.loca1.Text = "JO51LM"
        WaitForMap(AddressOf Form.Button1.PerformClick)
        ' A two-point map from Button1 disables the zoom bar. A release still stores the zoom but
        ' must leave the map unchanged.
        Assert.False(Form.ZoomBar.Enabled)
        Dim twoPointMap = Form.Karte.ImageLocation
        Form.ZoomBar.Value = 7
        ReleaseZoomBar()
        Assert.Equal(7, Stored("Zoom"))
        Assert.Equal(twoPointMap, Form.Karte.ImageLocation)
    End Sub

    ' Mono looks an address up along PATH as a program name; the link stand-in stands there under
    ' both addresses, so a click throws unless it hands on exactly that address.
    <Fact>
    Public Sub LinksHandTheirAddressesToTheLinkHandler()
        Dim links = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        For Each name In {"http:/www.radiotools.example", "ts3server:/voice.radiotools.example"}
            ' Each name holds one slash, so under the links folder it forms a folder http: or
            ' ts3server: holding a file named after the host. That is the path an address with two
            ' slashes reaches, because repeated slashes count as one.
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(links, name)))
            ' Four levels up from the test binaries is the repository root, where stubs/open-link
            ' lies.
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/open-link"), Path.Combine(links, name))
        Next
        Dim oldPath = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", links & ":" & oldPath)
        Try
            Form = Start()
            Raise(Form.LinkLabel1, "OnClick", EventArgs.Empty)
            Raise(Form.LinkLabel2, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Form.LinkLabel2.Links(0)))
        Finally
            ' Restored in Finally, so a throwing click does not leave PATH changed or the folder
            ' behind.
            Environment.SetEnvironmentVariable("PATH", oldPath)
            Directory.Delete(links, True)
        End Try
    End Sub

    <Fact>
    Public Sub SoftwareInfoOpensAndCloses()
        Form = Start()
        ' Button4 shows the ProgInfo part with its description text, and Button6 hides it again.
        Form.Button4.PerformClick()
        Assert.True(Form.ProgInfo.Visible)
        Assert.StartsWith("Das Programm berechnet", Form.TextBox4.Text)
        Form.Button6.PerformClick()
        Assert.False(Form.ProgInfo.Visible)
    End Sub

    <Fact>
    Public Sub ProgrammBeendenClosesTheWindow()
        Form = Start()
        Form.Button5.PerformClick()
        ' Closing a form opened with Show disposes it, so IsDisposed confirms that Button5 closed
        ' the window.
        Assert.True(Form.IsDisposed)
    End Sub
End Class
