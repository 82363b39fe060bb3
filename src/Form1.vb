Imports Microsoft.Win32
Imports System.Math

Public Class Form1
    Dim Zoom As Integer = 9      ' Zoomfaktor für GoogleMaps 
    Dim LocEg As Integer = 0     ' zur Aktivierung des Zoombar 
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' LocEg 0 means the two-point map; 1 or 2 means a single map of loca1 or loca2. The zoom
        ' bar only applies to single maps.
        LocEg = 0       ' Zoombar deaktivieren 
        ZoomBar.Enabled = False
        ProgInfo.Visible = False

        Dim Pos1 As Array = LocToPos(loca1.Text)
        Dim Pos2 As Array = LocToPos(loca2.Text)
        ' Locator1 is only stored when both locators are valid.
        If (Pos1(2) = 1) And (Pos2(2) = 1) Then
            ' Locator in die Registry schreiben
            If LocSave1.Checked = True Then
                Dim regStart As RegistryKey
                regStart = Registry.CurrentUser.OpenSubKey("Software", True)
                ' CreateSubKey also opens an existing key without error. The second OpenSubKey
                ' gives a writable handle on it.
                regStart.CreateSubKey("RalmeVio\LocatorRechner2").Close()
                regStart.Close()
                regStart = Registry.CurrentUser.OpenSubKey("Software\RalmeVio\LocatorRechner2", True)
                regStart.SetValue("Locator1", loca1.Text)
                regStart.Close()
            End If

            ' The image index is the bearing divided by 10 and rounded, so 0..360° maps to 0..36,
            ' matching the 37 compass images. Math.Round rounds halves to even: 45° gives 4, and
            ' 355° gives 36.
            Dim Route As Array = Entfernung(Pos1, Pos2)
            GroupBox2.Text = " Ergebnis: " + loca1.Text + " => " + loca2.Text + " "
            EntfernungTXT.Text = Str(Route(0)) + " Km"
            RichtungTXT.Text = Str(Route(1)) + " Grad"
            ' Die Richtung wird in Zehnergrad zu einer Ganzzahl gerundet
            Dim Grad As Integer = Math.Round(Route(1) / 10, 0)
            ' die Pictureboxinhalte neu zuweisen
            WinkelPix.Image = RichtungListe.Images(Grad)
            ' Str always writes a period as the decimal separator, whatever the culture. Markers
            ' take latitude before longitude, so Pos(1) comes first. "visible" frames both points,
            ' and no zoom is sent.
            Karte.ImageLocation = "http://maps.google.com/maps/api/staticmap?size=480x480&markers=color:blue|label:1|" + Str(Pos1(1)) + "," + Str(Pos1(0)) + "&markers=color:blue|label:2|" + Str(Pos2(1)) + "," + Str(Pos2(0)) + "&visible=" + Str(Pos1(1)) + "," + Str(Pos1(0)) + "|" + Str(Pos2(1)) + "," + Str(Pos2(0)) + "&sensor=false"
        End If
        loca2.Focus()
    End Sub
    Private Function Entfernung(ByVal Pos1 As Array, ByVal Pos2 As Array) As Array
        Dim Rad As Double = PI / 180         ' 1° = 0,017453292519943295 Radiant 
        Dim DegOne As Double = 180 / PI      ' 1 Radiant in ° => 57.29577951308232 °(Näherungswert) 
        Dim CS As Double                     ' Kreissektor (Winkel-Pos1-Erdmittelpunkt-Pos2) 
        Dim Dist As Double                   ' Entfernung in Seemeilen 
        ' Example: CS = 0.01 rad is 0.573°, which gives 34.4 Sm and then 63.7 km.
        Dim KM As Double                     ' Entfernung in Km 
        Dim Lambda1 As Double                ' Längengrad Pos1 
        Dim Phi1 As Double                   ' Breitengrad Pos1 
        Dim Lambda2 As Double                ' Längengrad Pos2 
        Dim Phi2 As Double                   ' Breitengrad Pos2 
        Dim Richtung As Double               ' Richtung von Pos1 nach Pos2 
        Dim RichtungGrad As Double           ' Richtung in Grad 
        Dim EndParameter(1) As Double        ' Rückgabearray 

        Lambda1 = Pos1(0) * Rad              ' Längengrad Pos1 in Radiant 
        Phi1 = Pos1(1) * Rad                 ' Breitengrad Pos1 in Radiant 
        Lambda2 = Pos2(0) * Rad              ' Längengrad Pos2 in Radiant 
        Phi2 = Pos2(1) * Rad                 ' Breitengrad Pos2 in Radiant 

        ' Winkel zwischen Pos1 und Pos2 berechnen 
        CS = Acos(Sin(Phi1) * Sin(Phi2) + Cos(Phi1) * Cos(Phi2) * Cos(Lambda1 - Lambda2))

        ' Entfernung in Seemeilen berechnen (1 Bogenminute = 1 Sm) 
        Dist = Round((DegOne * CS * 60) * 10) / 10 ' auf eine Stelle nach dem Komma runden 
        ' Entfernung in Km berechnen (1 Sm = 1.852 Km) 
        KM = Round((1.852 * Dist) * 10) / 10

        ' Richtung berechnen 
        If Sin(Lambda2 - Lambda1) > 0 Then
            ' A positive Sin(Lambda2 − Lambda1) means the target lies east, so Acos gives 0..180°.
            ' Otherwise the bearing is 360° minus that value.
            Richtung = Acos((Sin(Phi2) - Sin(Phi1) * Cos(CS)) / (Sin(CS) * Cos(Phi1)))
        ElseIf Lambda2 - Lambda1 = 0 Then
            ' Identical points also land here, because their longitude difference is 0. This
            ' avoids the division by Sin(CS) = 0 in the other branches and yields 0°.
            If Phi2 < Phi1 Then
                Richtung = Rad * 180
            Else
                Richtung = 0
            End If
        Else
            Richtung = ((2 * PI) - Acos((Sin(Phi2) - Sin(Phi1) * Cos(CS)) / (Sin(CS) * Cos(Phi1))))
        End If
        ' Berechnungsergebnis in ° umrechnen und auf eine Stelle runden 
        RichtungGrad = Round((Richtung * DegOne) * 10) / 10

        ' Ergebnis zurückgeben 
        EndParameter(0) = KM
        EndParameter(1) = RichtungGrad
        Return EndParameter
    End Function
    Private Function LocToPos(ByVal Locator As String) As Array
        ' Transformiert einen Locator in Positionsdaten 
        Dim Locatorstring(9) As Char    ' Alphanumerische LocatorDaten in einem Arrayfeld 
        Dim LocatorZahl(9) As Integer   ' Integerwerte zusammensetzen 
        Dim Lange As Double
        Dim Breite As Double
        Dim ReturnParameter(2) As Double
        Dim i As Integer

        ' kurze Locator auf 10 Stellen ergänzen 
        If Len(Locator) = 6 Then Locator += "55AA"
        ' Only lengths 6, 8 and 10 get past the check below. Shorter forms are padded to 10 before
        ' it runs.
        If Len(Locator) = 8 Then Locator += "LL"
        ' Element 2 is the status flag: 1 means valid, −1 means invalid. Callers test it for 1
        ' before they use elements 0 and 1.
        If Not Len(Locator) = 10 Then
            MsgBox("Ungültige Eingabe: " + Locator, MsgBoxStyle.OkOnly)
            ReturnParameter(2) = -1
            Return ReturnParameter
        End If
        i = 0
        While i <= 9
            ' temporäre Speicherung der Locatorstellen im Rohzustand 
            Locatorstring(i) = Locator.Substring(i, 1)
            i += 1
        End While
        i = 0
        While i <= 9
            ' Transformation der Rohdaten in Integerdatensätze des Zielsystems 
            LocatorZahl(i) = Asc(UCase(Locatorstring(i))) - Asc("A")
            i += 1
        End While

        ' Korrekturzahl 17 für die 3. und 4. Stelle sowie die 7. und 8. Stelle i+17 
        LocatorZahl(2) += 17
        LocatorZahl(3) += 17
        LocatorZahl(6) += 17
        LocatorZahl(7) += 17

        ' Positionszurechnung für die Verortung des Locators im Koordinationsystem 
        Lange = ((LocatorZahl(0) * 20) + (LocatorZahl(2) * 2)) + (LocatorZahl(4) / 12) + (LocatorZahl(6) / 120) + (LocatorZahl(8) / 2880) - 180
        Breite = ((LocatorZahl(1) * 10) + LocatorZahl(3)) + (LocatorZahl(5) / 24) + (LocatorZahl(7) / 240) + (LocatorZahl(9) / 5760) - 90

        ' Ergebnisrückgabe 
        ReturnParameter(0) = Lange
        ReturnParameter(1) = Breite
        ReturnParameter(2) = 1                   ' zeigt an, das kein Fehler aufgetreten ist 

        Return ReturnParameter
    End Function

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim regStart As RegistryKey
        regStart = Registry.CurrentUser.OpenSubKey("Software", True)
        regStart.CreateSubKey("RalmeVio\LocatorRechner2").Close()
        regStart.Close()
        regStart = Registry.CurrentUser.OpenSubKey("Software\RalmeVio\LocatorRechner2", True)
        ' When no value is saved yet, loca1 becomes empty and replaces the designer default.
        loca1.Text = regStart.GetValue("Locator1", "").ToString
        ' The default is 9. Stored values come from ZoomBar, so they lie in 2..13; a Value outside
        ' that range throws.
        Zoom = regStart.GetValue("Zoom", 9)
        regStart.Close()
        loca2.Text = ""
        loca2.Focus()
        ZoomBar.Value = Zoom
    End Sub

    Private Sub LinkLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel1.Click
        Process.Start("http://www.radiotools.example")
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Process.Start("ts3server://voice.radiotools.example")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Widget Loc 1 => Karte 
        ProgInfo.Visible = False

        Dim Pos1 As Array = LocToPos(loca1.Text)
        If Pos1(2) = 1 Then
            LocEg = 1
            ' From zoom 12 upward the map is requested without a marker.
            If Zoom < 12 Then
                Karte.ImageLocation = "http://maps.google.com/maps/api/staticmap?size=480x480&zoom=" + Str(Zoom) + "&center=" + Str(Pos1(1)) + "," + Str(Pos1(0)) + "&markers=color:blue|label:1|" + Str(Pos1(1)) + "," + Str(Pos1(0)) + "&sensor=false"
            Else
                Karte.ImageLocation = "http://maps.google.com/maps/api/staticmap?size=480x480&zoom=" + Str(Zoom) + "&center=" + Str(Pos1(1)) + "," + Str(Pos1(0)) + "&sensor=false"
            End If
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Widget Loc 2 => Karte 
        ProgInfo.Visible = False

        Dim Pos2 As Array = LocToPos(loca2.Text)
        If Pos2(2) = 1 Then
            LocEg = 2
            If Zoom < 12 Then
                Karte.ImageLocation = "http://maps.google.com/maps/api/staticmap?size=480x480&zoom=" + Str(Zoom) + "&center=" + Str(Pos2(1)) + "," + Str(Pos2(0)) + "&markers=color:blue|label:2|" + Str(Pos2(1)) + "," + Str(Pos2(0)) + "&sensor=false"
            Else
                Karte.ImageLocation = "http://maps.google.com/maps/api/staticmap?size=480x480&zoom=" + Str(Zoom) + "&center=" + Str(Pos2(1)) + "," + Str(Pos2(0)) + "&sensor=false"
            End If
        End If
    End Sub

    Private Sub Karte_LoadCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles Karte.LoadCompleted
        ' The zoom bar is enabled only once a single-point map has finished loading.
        If LocEg > 0 Then
            ZoomBar.Enabled = True
        End If
    End Sub

    Private Sub ZoomBar_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ZoomBar.MouseUp
        ' Zoom in die Registry schreiben
        Dim regStart As RegistryKey
        regStart = Registry.CurrentUser.OpenSubKey("Software", True)
        regStart.CreateSubKey("RalmeVio\LocatorRechner2").Close()
        regStart.Close()
        regStart = Registry.CurrentUser.OpenSubKey("Software\RalmeVio\LocatorRechner2", True)
        regStart.SetValue("Zoom", ZoomBar.Value)
        regStart.Close()
        Zoom = ZoomBar.Value
        ' The map currently shown is reloaded with the new zoom. With LocEg 0 the zoom is only
        ' stored.
        If LocEg = 1 Then Button2_Click(sender, e)
        If LocEg = 2 Then Button3_Click(sender, e)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Application.Exit()      ' Programm beenden 
    End Sub

    ' Info zum Programm
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ProgInfo.Visible = True
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ProgInfo.Visible = False
    End Sub
End Class
