' Sets up an about box when it loads: it styles the form from shared colour and background values,
' then fills the caption and labels from the application's assembly information. The OK button
' only closes it.
Imports ESRI.ArcGIS.Framework
Imports ESRI.ArcGIS.ArcMapUI

Public NotInheritable Class frmAbout

    Private Sub aboutTelum_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set the form background color
        Me.BackColor = formBackColor 'Set the background color. 
        ' The background image is centred rather than tiled or stretched, and an opacity of 0.95
        ' leaves the form slightly see-through.
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.Opacity = 0.95

        'Set the form caption
        Dim ApplicationTitle As String
        ' When the assembly has no title, the caption falls back to the assembly name with any
        ' extension removed.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", ApplicationTitle)

        'Initialize all of the text displayed on the About Box.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        ' Version.ToString joins the numeric parts of the assembly version with dots, as in
        ' 1.0.0.0.
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        ' The description is fixed text set here, not read from the assembly information as the
        ' labels above are.
        Me.TextBoxDescription.Text = "TELUM is an integrated interactive land use modeling software package that allows the users to evaluate the land use impacts of regional transportation improvement projects. The software is based on the well-known DRAM/EMPAL models and is designed to produce long-term location forecasts of population and employment and the corresponding land consumption in a designated planning area. TELUM software is developed and distributed by the Westbrook Polytechnic College, as part of the Transportation, Economic and Land Use System (TELUS), a Congressionally-designated project sponsored by the Ridgeline Mobility Bureau. The objective of the TELUS program is to provide an information-management and decision-support system solutions to assist Metropolitan Planning Organizations and State Departments of Transportation in preparing their annual Transportation Improvement Programs.  TELUM is a ""land use component"" of TELUS.  TELUM is distributed to users free of charge."
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
