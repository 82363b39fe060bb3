' Drives Form1 as the program shows it: text boxes are set, buttons clicked, controls read.
Public Class Form1Tests
    Implements IDisposable

    Private Form As Form1

    Private Shared Function Key() As RegistryKey
        Return Registry.CurrentUser.CreateSubKey("Software\RalmeVio\LocatorRechner2")
    End Function

    Private Shared Sub Store(name As String, value As Object)
        Using k = Key()
            If value Is Nothing Then k.DeleteValue(name, False) Else k.SetValue(name, value)
        End Using
    End Sub

    Private Shared Function Stored(name As String) As Object
        Using k = Key()
            Return k.GetValue(name)
        End Using
    End Function

    Private Shared Function Start() As Form1
        Dim f As New Form1()
        f.Show()
        Return f
    End Function

    ' Runs the action while a timer closes each message box that it opens; returns their texts.
    Private Shared Function Messages(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each box In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                       texts.Add(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(box))
                                       box.Close()
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
        Return texts
    End Function

    ' Clicks the button and waits until the map that the click asks for has loaded or failed.
    Private Sub ClickAndWaitForMap(button As Button)
        Dim loaded = False
        Dim handler As System.ComponentModel.AsyncCompletedEventHandler = Sub() loaded = True
        AddHandler Form.Karte.LoadCompleted, handler
        button.PerformClick()
        Dim deadline = Now.AddSeconds(20)
        While Not loaded AndAlso Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        RemoveHandler Form.Karte.LoadCompleted, handler
        Assert.True(loaded, "the map did not load")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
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
        Form.Dispose()

        Store("Locator1", Nothing)
        Store("Zoom", Nothing)
        Form = Start()
        Assert.Equal("", Form.loca1.Text)
        Assert.Equal(9, Form.ZoomBar.Value)
    End Sub

    <Fact>
    Public Sub BerechnungShowsDistanceBearingAndMapAndStoresLocator1()
        Store("Locator1", "AA00AA")
        Form = Start()
        Form.loca1.Text = "JO51LM"
        Form.loca2.Text = "JN58TD"
        ClickAndWaitForMap(Form.Button1)
        Assert.Equal(" 378 Km", Form.EntfernungTXT.Text)
        Assert.Equal(" 172.5 Grad", Form.RichtungTXT.Text)
        Assert.Equal(" Ergebnis: JO51LM => JN58TD ", Form.GroupBox2.Text)
        Assert.NotNull(Form.WinkelPix.Image)
        Assert.Equal("http://maps.google.com/maps/api/staticmap?size=480x480&markers=color:blue|label:1| 51.5208333333333, 10.9583333333333&markers=color:blue|label:2| 48.1458333333333, 11.625&visible= 51.5208333333333, 10.9583333333333| 48.1458333333333, 11.625&sensor=false", Form.Karte.ImageLocation)
        Assert.Equal("JO51LM", Stored("Locator1"))

        Form.LocSave1.Checked = False
        Form.loca1.Text = "JO40AA"
        Form.Button1.PerformClick()
        Assert.Equal(" Ergebnis: JO40AA => JN58TD ", Form.GroupBox2.Text)
        Assert.Equal("JO51LM", Stored("Locator1"))
    End Sub

    ' The bearing's other branches: target to the west (the last compass image), due south, same point.
    <Theory>
    <InlineData("JP51KM", " 1111.2 Km", " 359.8 Grad")>
    <InlineData("JO51LA", " 55.6 Km", " 180 Grad")>
    <InlineData("JO51LM", " 0 Km", " 0 Grad")>
    Public Sub BearingWestSouthAndSamePoint(target As String, distance As String, bearing As String)
        Form = Start()
        Form.loca1.Text = "JO51LM"
        Form.loca2.Text = target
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
        Form.loca2.Text = "JO51L"
        Assert.Equal({"Ungültige Eingabe: JO51L"}, Messages(AddressOf Form.Button1.PerformClick))
        Assert.Equal("--", Form.EntfernungTXT.Text)
        Assert.Equal("AA00AA", Stored("Locator1"))
    End Sub

    <Fact>
    Public Sub SoftwareInfoOpensAndCloses()
        Form = Start()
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
        Assert.True(Form.IsDisposed)
    End Sub
End Class
