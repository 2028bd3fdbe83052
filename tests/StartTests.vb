<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' These helpers are Friend so that other test classes can open windows the same way.
''' </summary>
Public Class StartTests
    ''' <summary>Shows the main window as My.Application does at the start, once for all tests.</summary>
    Friend Shared Function MainWindow() As XML_Builder.windo_XMLbuilder
        Dim Main = MyProject.Forms.windo_XMLbuilder
        ' Shown only when hidden, so repeated calls keep a single main window rather than showing
        ' it again.
        If Not Main.Visible Then Main.Show()
        Return Main
    End Function

    ''' <summary>Clicks open and returns the type of the modal window that opened, closing it.</summary>
    Friend Shared Function ModalFrom(open As Action) As Type
        Dim Opened As Type = Nothing
        ' The reply is queued before open runs, because a click that shows a modal window returns
        ' only after it closes; the reply records the type and closes it.
        UI.Answer(Sub(dialog)
                      Opened = dialog.GetType()
                      dialog.Close()
                  End Sub)
        open()
        Return Opened
    End Function

    ''' <summary>Clicks open and returns the type of the window it showed, closing it.</summary>
    Friend Shared Function ShownFrom(open As Action) As Type
        ' Visible forms are listed before the click; the new window is the last visible one not in
        ' this list, and Last throws if the click showed nothing new.
        Dim Before = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).ToList()
        open()
        Dim Shown = Application.OpenForms.Cast(Of Form).Last(Function(f) f.Visible AndAlso Not Before.Contains(f))
        Shown.Close()
        Return Shown.GetType()
    End Function

    ''' <summary>Brings up the tabs that hold the control, as a user does before clicking it.</summary>
    Friend Shared Function OnTab(Of T As Control)(shown As T) As T
        ' Walks up the parent chain and selects each TabPage in the TabControl that holds it, so
        ' tabs nested inside tabs are all brought up.
        Dim Holder As Control = shown
        While Holder IsNot Nothing
            If TypeOf Holder Is TabPage Then CType(Holder.Parent, TabControl).SelectedTab = Holder
            Holder = Holder.Parent
        End While
        Return shown
    End Function

    <Fact>
    Sub MainWindowHostsTheCarEditor()
        UI.Run(Sub()
                   Dim Main = MainWindow()
                   ' After the car button is clicked, the car editor's tabs, menu and update
                   ' button sit directly in the main window.
                   Main.typeCAR_btn.PerformClick()
                   Dim Car = MyProject.Forms.windo_carXML
                   Assert.Same(Main, Car.TabControlCarEditor.Parent)
                   Assert.Same(Main, Car.MenuStrip_Car.Parent)
                   Assert.Same(Main, Car.updateBTN.Parent)
                   ' The car choice sets the type to 0 and marks only the car button with an
                   ' image.
                   Assert.Equal(0, XML_Builder.windo_XMLbuilder.VehicleTypeVariable)
                   Assert.NotNull(Main.typeCAR_btn.BackgroundImage)
                   Assert.Null(Main.typeBIKE_btn.BackgroundImage)
               End Sub)
    End Sub

    <Fact>
    Sub AddedWindowsOpenFromTheirCallers()
        UI.Run(Sub()
                   Dim Main = MainWindow()
                   Dim Car = MyProject.Forms.windo_carXML
                   Assert.Equal(GetType(XML_Builder.AboutWindow), ModalFrom(AddressOf Car.AboutToolStripMenuItem.PerformClick))
                   ' The bike form's default instance is used without being shown; its About still
                   ' opens modally.
                   Assert.Equal(GetType(XML_Builder.AboutWindow), ModalFrom(AddressOf MyProject.Forms.windo_bikeXML.AboutToolStripMenuItem.PerformClick))
                   Assert.Equal(GetType(XML_Builder.AboutWindow), ShownFrom(AddressOf Main.AboutToolStripMenuItem.PerformClick))
                   ' OnTab brings the button's tab up first, as a user would before clicking it.
                   Assert.Equal(GetType(XML_Builder.windo_audiosamples), ModalFrom(AddressOf OnTab(Car.btn_audiosample).PerformClick))
                   Assert.Equal(GetType(XML_Builder.windo_audiosamples), ShownFrom(AddressOf Main.AudioSamplesToolStripMenuItem.PerformClick))
                   Assert.Equal(GetType(XML_Builder.SplashLoader), ShownFrom(AddressOf Main.SplashToolStripMenuItem.PerformClick))
                   Assert.Equal(GetType(XML_Builder.windo_appsettings), ShownFrom(AddressOf Main.AppSettingsToolStripMenuItem.PerformClick))
                   Assert.Equal(GetType(XML_Builder.windo_messinroundsettings), ShownFrom(AddressOf Main.MessinRoundToolStripMenuItem.PerformClick))
                   Dim Builder = MyProject.Forms.windo_7zBuilder
                   ' The builder must be shown before its help button opens a modal window, and it
                   ' is closed afterwards.
                   Builder.Show()
                   Assert.Equal(GetType(XML_Builder.Help_7z), ModalFrom(AddressOf Builder.HELP_7z_BTN.PerformClick))
                   Builder.Close()
               End Sub)
    End Sub
End Class
