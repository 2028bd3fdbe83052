''' <summary>
''' Hosts a vehicle-type picker that moves editor controls from other forms onto this one and opens
''' helper windows from its menu. Load clicks the car button, so the car editor is shown at startup.
''' Each type button stores a code from 0 to 4 in VehicleTypeVariable, and VehicleTypeFunction then
''' highlights the matching button. Only car and bike also call XMLTypeControlsSwap, which clears
''' the hosted controls, and then add their own editor controls. Every menu handler shows the
''' default instance of another form.
''' </summary>
Public Class windo_XMLbuilder
    ''' <summary>
    ''' Declared with no type, so it holds an Object; 0 car, 1 bike, 2 boat, 3 heli, 4 plane.
    ''' </summary>
    Public Shared VehicleTypeVariable
    Private Sub windo_XMLbuilder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' PerformClick runs typeCAR_btn_Click, so startup takes the same path as a user choosing
        ' car.
        typeCAR_btn.PerformClick()
    End Sub
    Sub XMLTypeControlsSwap()
        'Remove all type objects from the form to make way for new objects depending on the vehicle type.
        Me.Controls.Remove(Me.MenuStrip1)
        ' Removal is done for both vehicle sets on each swap, whichever one is showing, so the
        ' next Add leaves only one set hosted.
        Me.Controls.Remove(windo_carXML.TabControlCarXML)
        Me.Controls.Remove(windo_carXML.TabControlCarEditor)
        Me.Controls.Remove(windo_carXML.updateBTN)
        Me.Controls.Remove(windo_carXML.MenuStrip_Car)
        Me.Controls.Remove(windo_bikeXML.TabControlBikeEditor)
        Me.Controls.Remove(windo_bikeXML.TabControlBikeXML)
        Me.Controls.Remove(windo_bikeXML.MenuStrip_Bike)
    End Sub
#Region "Vehicle select clicks"
    Private Sub typeCAR_btn_Click(sender As Object, e As EventArgs) Handles typeCAR_btn.Click
        ' The code is set before VehicleTypeFunction runs, because that method reads it to pick
        ' which button to highlight.
        VehicleTypeVariable = 0
        VehicleTypeFunction()
        XMLTypeControlsSwap()
        'Then add the car XML system
        Me.Controls.Add(windo_carXML.TabControlCarXML)
        Me.Controls.Add(windo_carXML.TabControlCarEditor)
        Me.Controls.Add(windo_carXML.updateBTN)
        Me.Controls.Add(windo_carXML.MenuStrip_Car)
        VehicleTypeVariable = 0
    End Sub

    Private Sub typeBIKE_btn_Click(sender As Object, e As EventArgs) Handles typeBIKE_btn.Click
        VehicleTypeVariable = 1
        ' For example, a value of 1 gives only typeBIKE_btn the bike_selected image.
        VehicleTypeFunction()
        XMLTypeControlsSwap()
        'Then add the bike XML system.
        Me.Controls.Add(windo_bikeXML.TabControlBikeEditor)
        Me.Controls.Add(windo_bikeXML.TabControlBikeXML)
        Me.Controls.Add(windo_bikeXML.MenuStrip_Bike)
        VehicleTypeVariable = 1
    End Sub

    Private Sub typeBOAT_btn_Click(sender As Object, e As EventArgs) Handles typeBOAT_btn.Click
        ' Boat, heli and plane change only the highlight. The editor controls already on the form
        ' stay in place.
        VehicleTypeVariable = 2
        VehicleTypeFunction()
    End Sub

    Private Sub typeHELI_btn_Click(sender As Object, e As EventArgs) Handles typeHELI_btn.Click
        VehicleTypeVariable = 3
        VehicleTypeFunction()
    End Sub

    Private Sub typePLANE_btn_Click(sender As Object, e As EventArgs) Handles typePLANE_btn.Click
        VehicleTypeVariable = 4
        VehicleTypeFunction()
    End Sub
#End Region
    Sub VehicleTypeFunction()
        '0 = Car
        typeCAR_btn.BackgroundImage = Nothing
        typeBIKE_btn.BackgroundImage = Nothing
        typeBOAT_btn.BackgroundImage = Nothing
        typeHELI_btn.BackgroundImage = Nothing
        typePLANE_btn.BackgroundImage = Nothing

        ' Separate If lines are used, so a value outside 0 to 4 leaves every button without an
        ' image.
        If VehicleTypeVariable = 0 Then typeCAR_btn.BackgroundImage = My.Resources.car_selected
        If VehicleTypeVariable = 1 Then typeBIKE_btn.BackgroundImage = My.Resources.bike_selected
        If VehicleTypeVariable = 2 Then typeBOAT_btn.BackgroundImage = My.Resources.boat_selected
        If VehicleTypeVariable = 3 Then typeHELI_btn.BackgroundImage = My.Resources.heli_selected
        If VehicleTypeVariable = 4 Then typePLANE_btn.BackgroundImage = My.Resources.plane_selected
    End Sub
#Region "Menu Items"
    Private Sub CarXMLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CarXMLToolStripMenuItem.Click
        ' The default form instance is used, so repeat clicks show the same window instead of
        ' creating a new one.
        windo_carXML.Show()
    End Sub

    Private Sub BikeXMLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BikeXMLToolStripMenuItem.Click
        windo_bikeXML.Show()
    End Sub

    Private Sub FlagsExtrasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FlagsExtrasToolStripMenuItem.Click
        windo_extraflags.Show()
    End Sub

    Private Sub FlagsHandlingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FlagsHandlingToolStripMenuItem.Click
        windo_handlingflags.Show()
    End Sub

    Private Sub FlagsImmuneToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FlagsImmuneToolStripMenuItem.Click
        windo_immunity.Show()
    End Sub

    Private Sub ZBuilderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZBuilderToolStripMenuItem.Click
        windo_7zBuilder.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        AboutWindow.Show()
    End Sub

    Private Sub AudioSamplesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AudioSamplesToolStripMenuItem.Click
        windo_audiosamples.Show()
    End Sub

    Private Sub CarcolsSelectorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CarcolsSelectorToolStripMenuItem.Click
        windo_carcols1.Show()
    End Sub

    Private Sub GTADataConvertToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GTADataConvertToolStripMenuItem.Click
        windo_oldgtadataconvert.Show()
    End Sub

    Private Sub SampleXMLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SampleXMLToolStripMenuItem.Click
        windo_sampleXMLs.Show()
    End Sub

    Private Sub WheelModelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WheelModelToolStripMenuItem.Click
        windo_wheelmodel.Show()
    End Sub

    Private Sub AppSettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AppSettingsToolStripMenuItem.Click
        windo_appsettings.Show()
    End Sub

    Private Sub OldCarcolChartsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OldCarcolChartsToolStripMenuItem.Click
        windo_carcolcharts.Show()
    End Sub

    Private Sub MessinRoundToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MessinRoundToolStripMenuItem.Click
        windo_messinroundsettings.Show()
    End Sub

    Private Sub SplashToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SplashToolStripMenuItem.Click
        SplashLoader.Show()
    End Sub
#End Region
End Class
