<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class WIFE
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A Dim at class level declares a Private field, unlike the Friend controls above, so only
    ''' code in this class can read or change it. lynum starts at 0, so a loop written as For i = 0
    ''' To lynum - 1 runs zero times until a layer count is assigned.
    ''' </summary>
    Dim lynum As Integer 'Stores the Number of Layers
    ''' <summary>
    ''' maxnum also starts at 0, so any check that a layer count does not exceed it fails for every
    ''' count of 1 or more until it is assigned.
    ''' </summary>
    Dim maxnum As Integer 'Stores the maximum total layer number that can be defined
    ''' <summary>
    ''' These arrays are declared without bounds, so each is Nothing until it is dimensioned;
    ''' indexing one before that throws a NullReferenceException. ReDim without Preserve replaces an
    ''' array and clears every value already stored, so resizing one that holds layer data needs
    ''' Preserve to keep it. After sizing, Integer and Double elements start at 0, and the form's
    ''' load sets the text ones to "0", so a layer that was never filled reads as 0 rather than as
    ''' blank.
    ''' </summary>
    Dim typeselarray() As Integer 'Stores array of all layer material ID's
    Dim nrealxperarray() As String 'Stores array of all layer real parts, or XPERC references
    Dim nlossyperarray() As String 'Stores array of all layer loss (or imaginary) parts, or YPERC references
    Dim tlarray() As Double 'Stores array of all layer thicknesses
    Dim matsysarray() As Integer 'Stores array of all layer material system choices
    ''' <summary>
    ''' This array is also unbounded and stays Nothing until dimensioned. It holds Double where
    ''' matsysarray holds Integer, so copying from this array to that one is a narrowing conversion.
    ''' With Option Strict On it needs an explicit CInt, which rounds half to even, so 2.5 becomes 2
    ''' and 3.5 becomes 4.
    ''' </summary>
    Dim matsyscode() As Double

    ''' <summary>
    ''' Sets up what the form needs before use: the layer arrays for the 40 layers it edits
    ''' (indexed from 1), the layer count shown at start, and the MATSYS code of each entry of
    ''' lmatsys in list order (1 for the first), the codes the solver reads.
    ''' </summary>
    Private Sub WIFE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReDim typeselarray(40), nrealxperarray(40), nlossyperarray(40), tlarray(40), matsysarray(40)
        For i As Integer = 0 To 40
            nrealxperarray(i) = "0" : nlossyperarray(i) = "0"
        Next
        maxnum = Int(ttnumly.Text)
        ReDim matsyscode(lmatsys.Items.Count - 1)
        For i As Integer = 0 To matsyscode.GetUpperBound(0)
            matsyscode(i) = i + 1
        Next
    End Sub
End Class
