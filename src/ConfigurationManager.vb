''' <summary>
''' Reads the command line and either opens the configuration form as a modal dialog or creates it
''' and passes a product choice from a "/p Designer" or "/p User" pair. Any other argument count or
''' value shows a usage message instead.
''' </summary>
Public Class ConfigurationManager

    Private Shared mfrmManager As frmConfigurationManager

    ' The main entry point for the application.
    <STAThread()> Public Shared Sub Main()

        Dim args() As String
        Dim argCommand As String
        Dim argProduct As String
        Dim blnBrandDesigner As Boolean
        Dim blnShouldLaunch As Boolean

        ' Read the arguments
        args = Environment.GetCommandLineArgs

        ' Environment.GetCommandLineArgs puts the program path in element 0, so length 1 means no
        ' user arguments and 3 means exactly two.
        Select Case args.Length

            Case 1

                ' no arguments -> just load as usual and show dialog
                mfrmManager = New frmConfigurationManager
                mfrmManager.ShowDialog()

            Case 3

                ' three arguments
                argCommand = args(1)
                argProduct = args(2)

                ' set flags
                blnShouldLaunch = False
                ' Designer is the default, but it only takes effect once a recognized product also
                ' sets blnShouldLaunch.
                blnBrandDesigner = True

                ' check the command
                If (argCommand.ToLower = "/p") Then

                    ' ToLower makes both checks case-insensitive, so "/P DESIGNER" behaves like
                    ' "/p designer".
                    If (argProduct.ToLower = "designer") Then
                        blnBrandDesigner = True
                        blnShouldLaunch = True
                    ElseIf (argProduct.ToLower = "user") Then
                        blnBrandDesigner = False
                        blnShouldLaunch = True
                    Else
                        ' argument provided was not recognized
                    End If

                End If

                If (blnShouldLaunch) Then

                    ' load with product context from args
                    mfrmManager = New frmConfigurationManager
                    ' True selects Designer and False selects User, as set by the checks above.
                    mfrmManager.ChangeProduct(blnBrandDesigner)

                Else

                    ' Reached for an unrecognized product, or when the first argument is not "/p".
                    ShowSyntax()

                End If

            Case 2

                ' two arguments passed in
                ShowSyntax()

            Case Else

                ShowSyntax()

        End Select

    End Sub

    ''' <summary>
    ''' Every unrecognized argument pattern in Main ends here.
    ''' </summary>
    Private Shared Sub ShowSyntax()

        MessageBox.Show("Syntax: ConfigurationManager " & _
                        "[/p <ProductType>]     " & vbNewLine & vbNewLine & _
                        "<ProductType> options are Designer or User" & vbNewLine & _
                        "    Example: /p Designer" & vbNewLine & _
                        "    Example: /p User", _
                        "Configuration Manager Utility", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Warning)

    End Sub

End Class
