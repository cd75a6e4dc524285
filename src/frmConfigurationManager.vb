''' <summary>
''' Keeps the chosen product, Designer or User, as one word in a text file beside the program:
''' loading the form shows the recorded choice, and OK writes the selection back.
''' </summary>
Public Class frmConfigurationManager

    ' The product is recorded in a plain text file beside the program.
    Private ReadOnly mstrProductFile As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "Product.txt")

    Private Sub frmConfigurationManager_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Designer unless User is recorded
        If (IO.File.Exists(mstrProductFile) AndAlso IO.File.ReadAllText(mstrProductFile) = "User") Then
            rdoUser.Checked = True
        Else
            rdoDesigner.Checked = True
        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click

        ChangeProduct(rdoDesigner.Checked)
        Close()

    End Sub

    Public Sub ChangeProduct(ByVal blnBrandDesigner As Boolean)

        IO.File.WriteAllText(mstrProductFile, If(blnBrandDesigner, "Designer", "User"))

    End Sub

End Class
