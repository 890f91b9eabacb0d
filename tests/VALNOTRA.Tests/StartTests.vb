<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The start: splash, login and main window, as the program itself runs them.</summary>
Public Class StartTests

    <Fact>
    Public Sub AdministratorGetsEveryButtonAndTheTreeOfThePlant()
        Dim main As MDIMain = Start(0)
        Try
            Assert.True(main.Visible)
            Assert.False(Forms.frmSplashScreen.Visible)
            Assert.Equal("Contatore CEMC04 Id.001", main.TreeViewImpianto.Nodes(0).Text)
            Assert.Equal(4, main.TreeViewImpianto.Nodes(0).Nodes.Count)
            Assert.Equal("Utenza n.001 : Nessun cliente", main.TreeViewImpianto.Nodes(0).Nodes(0).Text)
            Assert.Equal("Configuratore Impianto [ F1 ]", main.btnConfigImpianto.Text)
            Assert.Equal("Contabilità [ F5 ]", main.btnContabilita.Text)
            Assert.Equal("Porta COM : COM 1", main.tssSelCOM.Text)
            Assert.True(main.btnCostiCredito.Visible)
            Assert.False(main.btnLogOut.Visible)
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CustomerGetsTheReducedWindowForItsUtenza()
        Dim main As MDIMain = Start(3)
        Try
            Assert.Equal(3, Admin_User)
            Assert.Equal(2, Id_Utenza)
            Assert.False(main.btnCostiCredito.Visible)
            Assert.True(main.btnClienteUtenza.Visible)
            Assert.True(main.btnLogOut.Visible)
            Assert.False(main.SplitContainerStrumenti.Visible)
            Assert.Equal(595, main.Width)
        Finally
            main.Close()
            Admin_User = 0
            Id_Utenza = 0
        End Try
    End Sub

    <Fact>
    Public Sub LogOutReturnsToTheLoginAndToTheWindowOfTheNewProfile()
        Dim main As MDIMain = Start(1)
        Try
            Using New Dialogs(Sub(f)
                                  If TypeOf f Is frmPassword Then
                                      CType(f, frmPassword).cmbProfilo.SelectedIndex = 0
                                      CType(f, frmPassword).btnOK.PerformClick()
                                  End If
                              End Sub)
                main.btnLogOut.PerformClick()
            End Using
            main = Forms.MDIMain
            Assert.True(main.Visible)
            Assert.Equal(0, Admin_User)
            Assert.True(main.btnCostiCredito.Visible)
            Assert.Equal(1244, main.Width)
            Assert.False(Forms.frmSplashScreen.Visible)
        Finally
            main.Close()
        End Try
    End Sub

End Class
