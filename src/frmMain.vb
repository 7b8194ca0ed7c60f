' Shows the exchange rate between two currencies named in a local settings file and keeps it
' current through a timer, focus changes and a menu command. The settings file is read line by
' line in a fixed order: first currency, second currency, update frequency text,
' show-rate-in-title flag and opacity percent. Every refresh path calls the service's getRate with
' the two currencies, stores the result in the shared rate field and writes it to the rate label
' and, if the flag is set, the window title. Because the file is read again whenever the form
' gains focus, edits to it take effect without a restart.
Imports System.IO
Public Class frmMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Single service instance reused by every handler for each rate request.
    ''' </summary>
    Dim objExchange As New exchange.CurrencyExchangeService
    ''' <summary>
    ''' Holds the last fetched rate; it starts at 0 and is still displayed after a failed request.
    ''' </summary>
    Dim rate As Single
    Dim strCountry1 As String
    Dim strCountry2 As String
    Dim strUpdateFrequence As String
    Dim bolShowInTitle As Boolean
    Const version As String = "1.0"
    ''' <summary>
    ''' Relative path, so the file is looked up in the current working directory; if it is missing,
    ''' the StreamReader constructor throws.
    ''' </summary>
    Const filepath As String = "settings.exm"

#Region " Startup Routine "
    'Load goodies
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim reader As New StreamReader(filepath)
        strCountry1 = reader.ReadLine
        lblDisplayCur1.Text = strCountry1
        strCountry2 = reader.ReadLine
        lblDisplayCur2.Text = strCountry2
        strUpdateFrequence = reader.ReadLine
        ' The text line is converted implicitly to Boolean, so it must read like "True" or
        ' "False".
        bolShowInTitle = reader.ReadLine
        ' Intervals are in milliseconds, for example 5 mins = 5 × 60 × 1000 = 300000; any text
        ' that matches none of these leaves the interval unchanged.
        If strUpdateFrequence = "5 mins" Then
            tmrUpdate.Interval = 300000
        End If
        If strUpdateFrequence = "10 mins" Then
            tmrUpdate.Interval = 600000
        End If
        If strUpdateFrequence = "30 mins" Then
            tmrUpdate.Interval = 1800000
        End If
        If strUpdateFrequence = "1 hour" Then
            tmrUpdate.Interval = 3600000
        End If
        If strUpdateFrequence = "5 hours" Then
            tmrUpdate.Interval = 18000000
        End If
        ' Load only disables the timer here and never re-enables it; GotFocus does both.
        If strUpdateFrequence = "Never" Then
            tmrUpdate.Enabled = False
        End If
        ' The fifth line is a percent, so 80 gives an opacity of 0.8.
        Dim transparent As Integer = reader.ReadLine
        Opacity = transparent / 100
        reader.Close()
        'get the values
        Try
            ' If the request throws, rate keeps its previous value, which is then shown as if
            ' current.
            rate = objExchange.getRate(strCountry1, strCountry2)
            lblUpdate.Text = "Last updated: " & Date.Now
        Catch ex As Exception
            lblUpdate.Text = "Connection failed"
        End Try
        lblKurs.Text = rate
        If bolShowInTitle Then
            Text = rate & " Exchange Mate"
        Else
            Text = "Exchange Mate " & version
        End If
    End Sub
#End Region

#Region " Update "
    'main timer
    Private Sub tmrUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdate.Tick
        'get the values
        Try
            ' Same fetch-and-display sequence as in Load, repeated at each timer interval.
            rate = objExchange.getRate(strCountry1, strCountry2)
            lblUpdate.Text = "Last updated: " & Date.Now
        Catch ex As Exception
            lblUpdate.Text = "Connection failed"
        End Try
        lblKurs.Text = rate
        If bolShowInTitle Then
            Text = rate & " Exchange Mate"
        Else
            Text = "Exchange Mate " & version
        End If
    End Sub
#End Region

#Region " menu stuff "

    'open the settings dialog
    Private Sub mnuSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSettings.Click
        Dim frm As New frmSettings
        frm.ShowDialog()
    End Sub

    'exit via menu
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    'check for changes on focus
    Private Sub frmMain_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        'check if changes
        Dim reader As New StreamReader(filepath)
        ' The labels are deliberately left unchanged here so the comparison below can detect a
        ' changed currency pair.
        strCountry1 = reader.ReadLine
        strCountry2 = reader.ReadLine
        strUpdateFrequence = reader.ReadLine
        bolShowInTitle = reader.ReadLine
        'set frequence
        If strUpdateFrequence = "5 mins" Then
            tmrUpdate.Interval = 300000
        End If
        If strUpdateFrequence = "10 mins" Then
            tmrUpdate.Interval = 600000
        End If
        If strUpdateFrequence = "30 mins" Then
            tmrUpdate.Interval = 1800000
        End If
        If strUpdateFrequence = "1 hour" Then
            tmrUpdate.Interval = 3600000
        End If
        If strUpdateFrequence = "5 hours" Then
            tmrUpdate.Interval = 18000000
        End If
        If strUpdateFrequence = "Never" Then
            tmrUpdate.Enabled = False
        Else
            ' Re-enables the timer when the frequency is no longer "Never".
            tmrUpdate.Enabled = True
        End If
        'set transparence
        Dim transparent As Integer = reader.ReadLine
        Opacity = transparent / 100
        'close
        reader.Close()
        'update the display if necessary
        If (strCountry1 = lblDisplayCur1.Text) = False Or (strCountry2 = lblDisplayCur2.Text) = False Then
            lblDisplayCur1.Text = strCountry1
            lblDisplayCur2.Text = strCountry2
            'get the values
            Try
                rate = objExchange.getRate(strCountry1, strCountry2)
                lblUpdate.Text = "Last updated: " & Date.Now
            Catch ex As Exception
                lblUpdate.Text = "Connection failed"
                ' Unlike the other paths, a failure here resets the rate to 0 so the new pair
                ' never shows the old pair's rate.
                rate = 0
            End Try
            lblKurs.Text = rate
        End If
        ' The title is refreshed on every focus change, so a changed flag applies even without a
        ' new fetch.
        If bolShowInTitle Then
            Text = rate & " Exchange Mate"
        Else
            Text = "Exchange Mate " & version
        End If
    End Sub

    'about dialog
    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Dim about As New frmAbout
        about.ShowDialog()
    End Sub

    'update the rates
    Private Sub mnuUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUpdate.Click
        ' Only the first four lines are read, so frequency and opacity are not applied by this
        ' command.
        Dim reader As New StreamReader(filepath)
        strCountry1 = reader.ReadLine
        lblDisplayCur1.Text = strCountry1
        strCountry2 = reader.ReadLine
        lblDisplayCur2.Text = strCountry2
        strUpdateFrequence = reader.ReadLine
        bolShowInTitle = reader.ReadLine
        ' This sets the title with the previous rate before the new fetch below replaces it.
        If bolShowInTitle Then
            Text = rate & " Exchange Mate"
        End If
        reader.Close()
        'get the values
        Try
            rate = objExchange.getRate(strCountry1, strCountry2)
            lblUpdate.Text = "Last updated: " & Date.Now
        Catch ex As Exception
            lblUpdate.Text = "Connection failed"
        End Try
        lblKurs.Text = rate
        If bolShowInTitle Then
            Text = rate & " Exchange Mate"
        Else
            Text = "Exchange Mate " & version
        End If
    End Sub

    'open help file via Menu
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        ' Opens the relative file with whatever program the shell associates with it.
        Process.Start("readme.html")
    End Sub

#End Region
End Class
