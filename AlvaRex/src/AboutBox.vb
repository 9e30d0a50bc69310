Public NotInheritable Class AboutBox

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim applicationTitle As String
        ' An empty assembly title falls back to the assembly name without its extension.
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        ' Initialize all of the text displayed on the About Box.
        labelVersion.Text = String.Format("Version : {0}", My.Application.Info.Version.ToString)

        ' The three logo boxes sit on top of each other at nearly the same spot, so each branch
        ' must set all three Visible flags to leave exactly one logo showing. These flags are
        ' fixed literals, so only the MK2200L branch with the Dorlaria MSC Berhad text and logo
        ' runs until they are edited.
        Dim isMK2200L As Boolean = True
        If isMK2200L Then
            Me.Text = "MK2200L"
            labelProductName.Text = "Product : MK2200L"

            ' The LanreBex logo is hidden here once, because both inner branches only switch the
            ' other two logos.
            picLanreBex.Visible = False

            Dim isBELTADOR As Boolean = False
            If isBELTADOR Then
                labelCompanyName.Text = "Company : BELTADOR"
                picDorlaria.Visible = False
                picBELTADOR.Visible = True
            Else
                labelCompanyName.Text = "Company : Dorlaria MSC Berhad"
                picDorlaria.Visible = True
                picBELTADOR.Visible = False
            End If
        Else
            Dim isMK1000L As Boolean = False
            If isMK1000L Then
                Me.Text = "MK2200L"
                labelProductName.Text = "Product : MK1000L"
                labelCompanyName.Text = "Company : Dorlaria MSC Berhad"
                picDorlaria.Visible = True
                picBELTADOR.Visible = False
                picLanreBex.Visible = False
            Else
                Dim isLanrebex As Boolean = False
                If isLanrebex Then
                    Me.Text = "LanreBex"
                    labelProductName.Text = "Product : ME-OCEF-DF"
                    labelCompanyName.Text = "Company : LanreBex"
                    picDorlaria.Visible = False
                    picBELTADOR.Visible = False
                    picLanreBex.Visible = True
                Else
                    Dim isDorlaria As Boolean = False
                    If isDorlaria Then
                        Me.Text = "Dorlaria"
                        labelProductName.Text = "Product : Dorlaria-ELR"
                        labelCompanyName.Text = "Company : Dorlaria"
                        picDorlaria.Visible = False
                        picBELTADOR.Visible = False
                        picLanreBex.Visible = True
                    Else
                        Me.Text = "X series"
                        labelProductName.Text = "Product : X Series"
                        labelCompanyName.Text = "Company : Dorlaria MSC Berhad"
                        picBELTADOR.Visible = False
                        picDorlaria.Visible = True
                        picLanreBex.Visible = False
                    End If
                End If
            End If
        End If

        labelVersion.Text = String.Format("Version : {0}", My.Application.Info.Version.ToString)
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The OK button only closes the dialog and returns no result.
    ''' </summary>
    Private Sub button1_Click(sender As System.Object, e As System.EventArgs) Handles button1.Click
        Me.Close()
    End Sub
End Class
