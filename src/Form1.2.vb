Imports Gold__MyMemory_5.workIni, System, System.IO, System.IO.File, Microsoft.WindowsAPICodePack.Shell, Ionic.Zip
Imports rtbPrint.PrintTextIn2

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Vyžadováno Návrhářem Windows Forms

    ''' <summary>
    ''' The trailing backslash lets a file name be appended directly.
    ''' </summary>
    Public apppath As String = My.Application.Info.DirectoryPath & "\"
    Public iniCO As New IniReader(My.Application.Info.DirectoryPath & "\CO.ini")
    Public ini As New IniReader(My.Application.Info.DirectoryPath & "\set.ini")
    Dim iniStyles As New IniReader(My.Application.Info.DirectoryPath & "\styles.ini")
    Public pcverze As String = "5.3"
    Public actPointPage As String = "http://www.blueboard.cz/dcounter.php?hid=YOUR_COUNTER_ID&down=true&url=http://activation.example/aktivace/GMYM_53"
    Dim ATWL As String = "gmym50.html"
    Public oznaceniprogramu As String = "3753"
    Public aktivováno As Boolean = True
    REM Proměnná CommandInputArg bude obsahovat Argumenty z rozhraní Win/Dos
    Dim CommandInputArg As String = ""
    REM objet na prohlížeč Web stránek
    Public nwebbrowser As New WebBrowser
    Dim setGraphicsEffects As Boolean = True
    REM Neaktivována by se mela prodlužovat smyčkou o 60 (1 minuta)
    Dim neaktivovanéZdržení As Integer = 60
    REM 03.03.2015  1
    Public Skupina_Poznámka(1) As String
    ''' <summary>
    ''' Two flags, indexes 0 and 1.
    ''' </summary>
    Dim otevřeno_uloženo(1) As Boolean
    REM 25.4.2015 Proměná ke zjištění jestli se poznámka mění ne
    Dim změnabarvy As Boolean = True
    Dim vyčistitList As Boolean = False
    Dim start As Boolean = True
    ''' <summary>
    ''' A bound of 1 gives two elements, indexes 0 and 1.
    ''' </summary>
    Dim Styl(1) As String
    REM Nastavení proměné k detekci pokusu zavřít poznámku
    Dim zavírání As Boolean = False
    REM CO label
    Dim COlabel As Integer = CType(Date.Now.Hour & Date.Now.Minute & Date.Now.Second & Date.Now.Millisecond, Integer)

    ''' <summary>
    ''' The controls exist only after InitializeComponent has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Ve formuláři přepisuje metodu dispose, aby se uvolnily prostředky
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose call, not from finalization, and
            ' only if the designer created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes the base class release its own resources even when disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
