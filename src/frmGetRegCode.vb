' Runs the registration dialog: it shows the user's product ID, opens a purchase web page, and
' checks an entered registration code against that product ID. The product ID comes from the
' shared g_strUserRegCode. A correct code saves a product setting, sets the shared
' g_bRegisteredUser flag and closes the form. Opening, closing and every caught error are written
' to the shared oLogWriter, and each write is flushed at once.
Option Strict On
Option Explicit On

Public Class frmGetRegCode


    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' All done here just close it.
        Me.Close()
    End Sub


    Private Sub cmdPurchase_Click(sender As Object, e As EventArgs) Handles cmdPurchase.Click
        ' ----------------------------------------------------------------
        ' Purchase command clicked - go to online vendor's site where 
        ' user may buy the program.
        ' ----------------------------------------------------------------
        Dim l_strTemp As String

        Try
            ' An empty result falls back to the fixed purchase address; any other text is opened
            ' as the address.
            l_strTemp = regGetBuyURL("Jordan Example", "ZalbeVan's Game Suite Version 9.0", "0")

            If l_strTemp = "" Then
                'use the default URL as the failsafe.
                OpenWebAddress("https://www.regnow.com/softsell/nph-softsell.cgi?item=1972-1")
            Else
                'use auto URL.
                OpenWebAddress(l_strTemp)
            End If

        Catch ex As Exception
            ' A failed lookup or browser launch is only logged, and the dialog stays open.
            oLogWriter.WriteLine("Error in cmdPurchase_Click: " & ex.Message)
            oLogWriter.Flush()

        End Try
    End Sub

    ''' <summary>
    ''' Drops the first four characters of the product ID and adds Val of the rest to Val of the
    ''' entered code, so the sum must equal 3141592; for example, a tail of 1000000 needs code
    ''' 2141592. Non-numeric text counts as 0, and an ID shorter than four characters makes
    ''' Strings.Right throw, which is logged.
    ''' </summary>
    Private Sub cmdRegister_Click(sender As Object, e As EventArgs) Handles cmdRegister.Click
        ' ----------------------------------------------------------------
        ' Register command clicked - code verifies if numbers match.
        '
        ' ----------------------------------------------------------------
        Try

            'see if input is correct.
            If Val(Me.txtRegCode.Text) + Val(Strings.Right(g_strUserRegCode, (Len(g_strUserRegCode) - 4))) = 3141592 Then

                MsgBox(My.Resources.strYourCopyOf & " ZalbeVan's Game Suite " & My.Resources.strIsNowRegisteredThanks, MsgBoxStyle.Information, "ZalbeVan's Game Suite")

                ' Str puts a leading space before a positive number, and Trim removes it before
                ' the markers are joined on.
                SaveSetting("ZalbeVan's Game Suite", "General", "Product ID", "WFT_" & Trim(Str(3141592)) & "_KLL")

                g_bRegisteredUser = True

                Me.Close()
            Else
                MsgBox(My.Resources.strSorryInvalidRegCode, MsgBoxStyle.Exclamation, "ZalbeVan's Game Suite")
                ' Selecting the bad entry lets the user type over it at once.
                Me.txtRegCode.SelectAll()
                Me.txtRegCode.Focus()
            End If

        Catch ex As Exception
            oLogWriter.WriteLine("Error in cmdRegister_Click: " & ex.Message)
            oLogWriter.Flush()

        End Try
    End Sub

    ''' <summary>
    ''' Runs for every close, whether it comes from Cancel, a successful registration or the
    ''' window's close box.
    ''' </summary>
    Private Sub frmGetRegCode_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
        oLogWriter.Flush()
    End Sub

    Private Sub frmGetRegCode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ----------------------------------------------------------------
        ' Set up form.
        ' ----------------------------------------------------------------
        Try

            Me.Text = My.Resources.strRegister & " ZalbeVan's Game Suite"
            Me.Icon = My.Resources.Phydeaux

            oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
            oLogWriter.Flush()

            ' Button captions.
            Me.cmdRegister.Text = My.Resources.strRegisterMeCMD
            Me.cmdCancel.Text = My.Resources.strCancelCMD
            Me.cmdPurchase.Text = My.Resources.strPurchaseRegistrationCodeCMD

            ' Labels and text.
            Me.lblProductID.Text = My.Resources.strYouWillNeedYourProductIDToReg & vbNewLine & My.Resources.strVersionOf & " ZalbeVan's Game Suite" & My.Resources.strYourProductIDis & " " & vbNewLine & vbNewLine & g_strUserRegCode & vbNewLine & vbNewLine & My.Resources.strClickTheButtonBelowToPurchase & vbNewLine & My.Resources.strYourRegCodeOnLine
            Me.lblMoreRegInstructions.Text = My.Resources.strMoreRegInfo1 & " ZalbeVan's Game Suite " & My.Resources.strWebSiteForMoreInfo
            Me.lblEnterRegCode.Text = My.Resources.strEnterYourRegistrationCode & ": "
            Me.txtRegCode.Text = ""

        Catch ex As Exception
            oLogWriter.WriteLine("Error in frmGetRegCode_Load: " & ex.Message)
            oLogWriter.Flush()

        End Try


    End Sub


End Class
