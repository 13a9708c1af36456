' Holds the form's shared state: a DataSet shown in a DataGridView through a BindingSource,
' navigation-status and 6-bit character lookup tables, degree and minute text for start and end
' positions, and two XML file paths. The constructor builds the designer controls, and Dispose
' frees the component container before the base form.
Imports System.Math

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim sign As Integer = 1
    Dim Expand As Boolean = False
    Dim DateTimeFrom_GPSAIS As Boolean = False

    Dim FormMove As Boolean = False
    Dim RPM_Scroll As Boolean = False

    'Collection of Filtered (Moving Period) and Unfiltered(Total) event run-time characteristics 

    Dim RouteDS As New DataSet
    Dim source1 As New BindingSource 'data consumer for DataGridView

    Dim closePort As Boolean = True

    ''' <summary>
    ''' Indexed by a status code from 0 to 15. Codes 9 to 15 map to empty strings, so any code in
    ''' that range has an entry.
    ''' </summary>
    Dim NavStatus() As Object = {"Under way using engine", "At anchor", "Not under command", _
                                 "Restricted manoeuverability", _
                                 "Constrained by her draught", "Moored", "Aground", _
                                 "Engaged in Fishing", "Under way sailing", "", "", "", "", "", "", ""}
    ''' <summary>
    ''' Each row pairs a 6-bit value from 0 to 63 with its character, both held as strings. For
    ''' example, 1 gives "A" and 32 gives a space.
    ''' </summary>
    Dim ASCII_msg5(,) As String = {{0, "@"}, {1, "A"}, {2, "B"}, {3, "C"}, {4, "D"}, {5, "E"}, {6, "F"}, {7, "G"}, {8, "H"}, {9, "I"}, _
                {10, "J"}, {11, "K"}, {12, "L"}, {13, "M"}, {14, "N"}, {15, "O"}, {16, "P"}, {17, "Q"}, {18, "R"}, {19, "S"}, {20, "T"}, {21, "U"}, {22, "V"}, {23, "W"}, {24, "X"}, {25, "Y"}, {26, "Z"}, {27, "["}, {28, "\"}, _
                {29, "]"}, {30, "^"}, {31, "_"}, {32, " "}, {33, "!"}, {34, """"}, {35, "#"}, {36, "$"}, {37, "%"}, {38, "&"}, {39, "'"}, {40, "("}, {41, ")"}, {42, "*"}, {43, "+"}, {44, ","}, {45, "-"}, _
                           {46, "."}, {47, "/"}, {48, "0"}, {49, "1"}, {50, "2"}, {51, "3"}, _
                 {52, "4"}, {53, "5"}, {54, "6"}, {55, "7"}, {56, "8"}, {57, "9"}, {58, ":"}, {59, ";"}, {60, "<"}, {61, "="}, {62, ">"}, {63, "?"}}

    ''' <summary>
    ''' These four flags mark which part of the start or end position has been completed.
    ''' </summary>
    Dim start_NS_compl As Boolean = False
    Dim start_EW_compl As Boolean = False
    Dim end_NS_compl As Boolean = False
    Dim end_EW_compl As Boolean = False
    Dim grNS_Start As String = ""
    Dim minNS_Start As String = ""

    Dim grEW_Start As String = ""
    Dim minEW_Start As String = ""

    Dim grNS_End As String = ""
    Dim minNS_End As String = ""

    Dim grEW_End As String = ""
    Dim minEW_End As String = ""

    Dim FlagStart As Boolean = False
    Dim FlagFinish As Boolean = False
    Dim StopTicks As Long = 0
    Dim NumItems As Integer = 1

    ''' <summary>
    ''' Built from the startup folder, so the file sits beside the executable.
    ''' </summary>
    Public FullPath As String = Application.StartupPath + "\Average.xml"

    Dim RIndex As Integer = 0

    Public FullPathCons As String = Application.StartupPath + "\PowerCorr.xml"

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form dispose even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
