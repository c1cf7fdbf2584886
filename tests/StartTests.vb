''' <summary>
''' Starts the program without a module store and expects a caption containing BN3000 and a
''' disconnected window: Connect shown, Read, Set and the three panels disabled, the warning hidden.
''' </summary>
Public Class StartTests
    Inherits Harness

    <Test> Public Sub StartShowsTheWindowLaidOutAndDisconnected()
        Start()
        StringAssert.Contains("BN3000", form.Text)
        Assert.IsTrue(form.btnConectar.Visible)
        Assert.IsFalse(form.btnDescon.Visible)
        Assert.IsFalse(form.btnRead.Enabled Or form.btnSet.Enabled)
        Assert.IsFalse(form.panelBarras.Enabled Or form.panelComunicacion.Enabled Or form.panelAparear.Enabled)
        Assert.IsFalse(form.LblWarning.Visible)
    End Sub

End Class
