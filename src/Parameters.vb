''' <summary>
''' Shared settings and state used across forms, such as the Over dialog, which reads the paths, the
''' three header lines and the mode flags, and sets StartOVLP, overlay_files and plotfile. The path
''' fields are built from CurrentDir when the module initializes.
''' </summary>
Module Parameters
    Public CurrentDir As String = "C:\waveguide_3"
    ''' <summary>
    ''' These paths are joined once at startup, so assigning CurrentDir later does not change them.
    ''' </summary>
    Public cfgpath As String = CurrentDir & "\tools\wguide.cfg"
    Public errpath As String = CurrentDir & "\tools\wguide.err"
    ''' <summary>
    ''' The trailing backslash matters because Over appends file names directly, as in
    ''' InputFolderPath &amp; filename &amp; ".wgi".
    ''' </summary>
    Public InputFolderPath As String = CurrentDir & "\work\Input\"
    Public OutputFolderPath As String = CurrentDir & "\work\Output\"
    Public m98engine As String = CurrentDir & "\tools\wguide13.exe"

    ''' <summary>
    ''' Over writes these three lines first in the configuration file, then ON, the input and output
    ''' paths, AUTO, OVERLAP, the reference file and the overlap files.
    ''' </summary>
    Public cfgLine1 As String = "Waveguide Configuration FILE: Modifications may be overwritten."
    Public cfgLine2 As String = "(CricketON/OFF, Infile, Outfile, Auto/Man, CMD, Overlap-files)"
    Public cfgLine3 As String = "--------------------------------------------------------------"

    Public filefname As String
    ''' <summary>
    ''' Over declares its own filename field, which hides this one inside that class.
    ''' </summary>
    Public filename As String

    Public ILcheck As Integer = 30
    Public GAMcheck As Boolean = True

    Public StartOVLP As Boolean = False                      'start overlap calculation
    Public ref_file As String = Nothing                      'reference file
    Public OverlapCheck As Boolean = False                   'overlap calculation
    Public OLfiles As Boolean = False                        'overlay files
    Public IPgenerated As Boolean = False                    'an .ip file was generated

    '----------------------------Iteration for overlay fields----------------------------
    Public plotfile As String
    Public y_idx() As Integer
    Public x_index As Integer = 0
    Public block() As Integer
    '-------------------------------------------------------------------------------------
    '-----------------------------Create plot window----------------------------------
    Public OLIP As Boolean = False
    Public OLAll As Boolean = False
    Public RMSYM As Boolean = False
    Public IPTYAxis As Boolean = False
    Public IPTLegends As Boolean = False
    Public IPTaxisTitle As Boolean = False
    Public Ptitle As String                               'gamma plot title
    Public xaxis As String                                'x axis title
    ''' <summary>
    ''' There are six slots, 0 to 5; Over puts the reference file in slot 0 and up to four files in
    ''' slots 1 to 4.
    ''' </summary>
    Public overlay_files(5) As String
    Public yaxes() As String = {"Absolute Value of Near Field", _
                                            "Phase of Near Field", _
                                            "Real Part of Near Field", _
                                            "Imaginary Part of Near Field"}
    Public legends() As String = {"TE0", _
                                            "TE1", _
                                            "TE2", _
                                            "TE3", _
                                            "TE4", _
                                            "TE5", _
                                            "TE6", _
                                            "TE7", _
                                            "TE8"}

    ''' <summary>
    ''' There are five labels, as many as the reference file plus the four overlay files Over
    ''' allows.
    ''' </summary>
    Public IPlegends() As String = {"Structure-1", _
                               "Structure-2", _
                               "Structure-3", _
                               "Structure-4", _
                               "Structure-5"}
    '----------------------------------------------------------------------------------



End Module
