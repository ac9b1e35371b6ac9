<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PowShft
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base form dispose even if disposing the component list throws. When
        ' disposing is False the call comes from the finalizer, and managed components are left
        ' alone.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Variables"

    ''' <summary>
    ''' Shared, so one value is held for every instance of this form. Like every String field here
    ''' it starts as Nothing. VB's = treats Nothing as equal to "", but calling a member on it
    ''' throws.
    ''' </summary>
    Public Shared sendcmd As String
    Dim autoport As Boolean
    Dim calfile As String 'string com o nome do arquivo da calibração para o TPS
    Dim calrev As Integer 'Revisao do arquivo de kalibração
    Dim RXtxt As String 'data received buffer
    Dim Rxfs As String 'data received buffer
    Dim s As String 'string with the data recieved
    Dim ver As String
    Dim verb As Boolean 'verbose flag
    Dim revon As Boolean
    ''' <summary>
    ''' Byte holds 0 to 255. VB checks integer overflow by default, so assigning a value outside
    ''' that range raises OverflowException.
    ''' </summary>
    Dim revstat As Byte
    Dim udate As Boolean 'updade flag
    Dim compt As Integer 'computer time while loading
    Dim compBR As Integer 'computer time while loading
    Dim comstr As String 'serial number string
    Dim temp1 As Double
    Dim t1 As Double
    ''' <summary>
    ''' Single keeps only about seven significant digits, so adding very small time steps to a large
    ''' value loses precision.
    ''' </summary>
    Dim actime As Single 'accelration test time
    Dim Tmin As Integer 'minimum temperature to start test
    Dim tmax As Integer 'maximum temperature to start test
    Dim k As Integer 'counter
    Dim rpmredraw As Boolean 'flag to redraw the whole RPM graph
    Dim reHeader As Boolean 'flag to read the file header while loading
    ''' <summary>
    ''' These are form-level counters, not locals. The value persists between calls and is shared by
    ''' every method that uses it, so a method called from inside a loop over i or j can change that
    ''' loop's counter.
    ''' </summary>
    Dim i As Integer
    Dim j As Integer
    Dim serports As String 'string with the serial ports availables
    Dim Speed As Double
    Dim tps As Integer
    Dim tpso As Integer
    Dim pw As Integer
    Dim strech As Integer
    Dim binmax As Integer 'max bin size to the mapping file
    Dim mapmax As Integer 'max map size to the mapping file
    Dim O2 As Single 'O2 Value in the UEGO
    Dim O22 As Single 'O2 Value in the UEGO
    Dim o2s As Single 'o2 sensor switch voltage value
    Dim o2Stat As Integer 'o2 status
    Dim O2H As Integer 'o2 sensor Hot value
    Dim O2O As Integer 'o2 sensor Off value
    Dim O2N As Integer 'o2 sensor status NEW
    Dim o2sh As Integer 'o2 status new
    Dim o2mode As Integer ' 0= only 02 meter
    Dim Vbat As Integer
    Dim map As Integer 'map sensor voltage value
    Dim maps As Integer
    Dim mapo As Integer 'mapo was used when i had BOOST=MAP+MAPO...not anymore
    Dim temp As Integer
    Dim boost As Integer 'boost BAR calculated
    Dim first As Boolean 'Flge to change initial MAP value to adjust the first waburn curve in the waterboil tab
    Dim booston As Boolean 'to start the enrichment in the waterboil tab
    Dim AutoRev As Boolean 'to start autoreving the engine 1000 to 2000
    Dim RPMRev As Double ' to check if is the time to finish the auto rev
    Dim PWRev As Integer ' PW time to go from 1000 to 2000 rpm
    Dim autorevtime As Double 'time to go from  1000 to 2000rpm
    Dim autocal As Boolean 'to start autocalibrate
    Dim tac As Double
    Dim O2on As Boolean 'set if is in O2 control mode
    Dim log As Boolean 'set if is logging or not
    Dim rpmon As Boolean 'RPM test was sucessfull
    Dim delphi As Boolean
    Dim shifton As Boolean 'to test the shifting relay
    Dim scope As Boolean ' if the scope is being used
    Dim stime As Double 'time to change the test on the stuttered on
    Dim Speedo As Double 'Speed in MPH so can be compared to the values in the table
    Dim speed1av As Double 'First speed weight average to find out if is accereting or decereting
    Dim alarm As Integer 'alarm locked
    Dim rpmf As Integer
    Dim tpsi As Integer 'TPS value in the isle
    Dim tpsr As Integer 'TPS value in the redline
    Dim tpsw As Integer 'TPS value in the warm
    Dim twarm As Integer 'rpm for warm idle
    Dim o2lv As Integer
    Dim o2hv As Integer
    Dim o2sv As Integer
    Dim o2p As Integer
    Dim o2d As Integer
    Dim tpsp As Single
    Dim time As Double
    Dim tstart As Double
    Dim tc1 As Integer
    Dim timeo As Double
    Dim grafX As Single
    Dim grafxtime As Single
    Dim deltaT As Single
    Dim saveInt As Integer
    Dim intcnt As Integer
    Dim filesav As String 'Filename to save tables
    Dim fileLog As String
    Dim stemp As String 'String to load the configuration file
    Dim tempmin As Integer 'Used to convert ADC ruding values to actual degrees C
    Dim scrold As Integer 'BKP of current visible tab
    Dim initmap As Integer 'to tell if the map should be calibrated during the test 170 = do not calibrate

#End Region

End Class
