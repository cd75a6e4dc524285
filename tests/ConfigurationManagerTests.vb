''' <summary>
''' Checks that the recorded product round-trips, first through the dialog by flipping the shown
''' choice and reopening it, then through the program's command line; both tests overwrite the
''' product file.
''' </summary>
Public Class ConfigurationManagerTests

    <Test()> Public Sub DialogShowsRecordedProductAndOKRecordsTheOther()

        Dim frm As New frmConfigurationManager
        frm.Show()
        Dim blnWasDesigner As Boolean = frm.rdoDesigner.Checked
        Assert.AreNotEqual(blnWasDesigner, frm.rdoUser.Checked)
        If (blnWasDesigner) Then frm.rdoUser.Checked = True Else frm.rdoDesigner.Checked = True
        frm.btnOK.PerformClick()
        ' Closing a form opened with Show disposes it, so this confirms that OK closed the dialog.
        Assert.IsTrue(frm.IsDisposed)

        frm = New frmConfigurationManager
        frm.Show()
        Assert.AreEqual(Not blnWasDesigner, frm.rdoDesigner.Checked)
        frm.Close()

    End Sub

    <Test()> Public Sub CommandLineRecordsProductOrShowsUsage()

        Dim strDir As String = TestContext.CurrentContext.TestDirectory
        Dim strFile As String = IO.Path.Combine(strDir, "Product.txt")
        For Each strProduct As String In New String() {"designer", "USER", "Nobody"}
            Dim prc As Process = Process.Start("mono", """" & IO.Path.Combine(strDir, "ConfigurationManager.exe") & """ /p " & strProduct)
            ' An unknown product should keep the process running past three seconds and leave
            ' "User" from the previous pass in the file, so it must come after "USER".
            If (strProduct = "Nobody") Then
                Assert.IsFalse(prc.WaitForExit(3000))
                prc.Kill()
            Else
                Assert.IsTrue(prc.WaitForExit(30000))
            End If
            Assert.AreEqual(If(strProduct = "designer", "Designer", "User"), IO.File.ReadAllText(strFile))
        Next

    End Sub

End Class
