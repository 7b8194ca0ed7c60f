Option Strict On
Public Class frmSettings
    Dim objMainForm As New frmMain()
    Const filepath As String = "settings.exm"
    Dim intOpacity As Integer

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click 'Closes the form
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        'Save to text file
        'The settings have to be saved in the settings file called 'settings.exm' in the following format because when the settings are read from the file, they have to be read in the correct order:

        'Country 1
        'Country 2
        'Update frequency
        'ShowExangeRateInTitle (true or false)
        'opacity

        Dim objFS As New IO.FileStream(filepath, IO.FileMode.Create, IO.FileAccess.ReadWrite, IO.FileShare.None) 'Creates a new file stream object and passes the filepath of the settings file: 
        Dim objSW As New IO.StreamWriter(objFS)
        objSW.WriteLine(cmbCountry1.Text) 'First goes the country on the left
        objSW.WriteLine(cmbCountry2.Text) 'Second goes the country on the right
        ' The radio buttons share grbUpdate, so at most one is checked. The text written must
        ' match the strings Load compares against.
        If rad5mins.Checked = True Then objSW.WriteLine(rad5mins.Text)
        If rad10mins.Checked = True Then objSW.WriteLine(rad10mins.Text)
        If rad30mins.Checked = True Then objSW.WriteLine(rad30mins.Text)
        If rad1hour.Checked = True Then objSW.WriteLine(rad1hour.Text)
        If rad5hours.Checked = True Then objSW.WriteLine(rad5hours.Text)
        If radNever.Checked = True Then objSW.WriteLine(radNever.Text)
        If chkShowInTitle.Checked = True Then objSW.WriteLine("True") Else objSW.WriteLine("False")
        ' Holds the slider value from 10 to 100, kept current by TrackBar1_ValueChanged.
        objSW.WriteLine(intOpacity)
        objSW.Flush() 'Writes the buffer to the stream immediately
        objSW.Close() 'Closes the stream writer
        objFS.Close() 'Closes the file stream object
        Me.Close()
    End Sub

    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim strFrequency As String 'Holds the update frequency (strFrequency)
        Dim blnShowInTitle As Boolean 'Holds whether the exchange rate is to be shown in the title bar (blnShowInTitle)
        ' The settings file must already exist, or this constructor throws.
        Using objFile As IO.StreamReader = New IO.StreamReader(filepath)
            cmbCountry1.Text = objFile.ReadLine 'First line is the country on the left: 
            cmbCountry2.Text = objFile.ReadLine 'Second country - on the right
            strFrequency = objFile.ReadLine
            ' Lines must be read in the same order Save writes them: country 1, country 2, frequency,
            ' show-in-title, opacity. CBool accepts the "True" or "False" that Save writes.
            blnShowInTitle = CBool(objFile.ReadLine)
            If strFrequency = "5 mins" Then rad5mins.Checked = True
            If strFrequency = "10 mins" Then rad10mins.Checked = True
            If strFrequency = "30 mins" Then rad30mins.Checked = True
            If strFrequency = "1 hour" Then rad1hour.Checked = True
            If strFrequency = "5 hours" Then rad5hours.Checked = True
            If strFrequency = "Never" Then radNever.Checked = True
            If blnShowInTitle = True Then chkShowInTitle.Checked = True
            ' TrackBar1 accepts only 10 to 100, so a stored opacity outside that range throws when
            ' assigned.
            intOpacity = CInt(objFile.ReadLine)
            TrackBar1.Value = intOpacity
        End Using 'Closes the file

    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        ' Also fires when Load sets TrackBar1.Value, so Save writes the loaded value if the slider
        ' is untouched.
        intOpacity = TrackBar1.Value
    End Sub

End Class
