''' <summary>
''' Shared record structures and public module-level storage that any form in the project can read
''' or write; there is no logic here. Fixed arrays have inclusive upper bounds, so Truppen holds 10
''' entries, trag and truzeit 61, Gebäude 41, and each tribe's array 21. dörfer and dat are declared
''' without a size.
''' </summary>
Module Module1
    Structure Truppenabruf
        Dim Truppenname As String
        Dim Truppenzeit As Short
    End Structure

    Structure Tragen
        Dim Name As String
        Dim Rohst As Short
    End Structure

    Structure zeit
        Dim Name As String
        Dim Felder As Short
    End Structure

    Public Truppen(9) As Truppenabruf
    Public trag(60) As Tragen
    Public truzeit(60) As zeit
    Public Gebäude(40) As geb
    Public gallier(20) As Truppe
    Public germane(20) As Truppe
    Public römer(20) As Truppe
    ''' <summary>
    ''' This array needs a ReDim before any element is used.
    ''' </summary>
    Public dörfer() As Dorfdaten
    Public eintragsanzahl As Integer
    Public berichtText As String
    ''' <summary>
    ''' dat is a jagged array: each outer element is a separate string array, and each inner array
    ''' must be created on its own.
    ''' </summary>
    Public dat()() As String
    Public startfenster As Object
    Public geändert As String

    Structure Truppe
        Dim Holz As Integer
        Dim Lehm As Integer
        Dim Eisen As Integer
        Dim Getreide As Integer
        Dim off As Integer
        Dim deffinf As Integer
        Dim deffkav As Integer
        Dim prod As Short
        Dim Name As String
    End Structure

    Structure Dorfdaten
        Dim name As String
        Dim prodh As Integer
        Dim profl As Integer
        Dim prode As Integer
        Dim prodg As Integer
        Dim lagh As Integer
        Dim lagl As Integer
        Dim lage As Integer
        Dim lagg As Integer
    End Structure

    Structure geb
        Dim Holz As Integer
        Dim Lehm As Integer
        Dim Eisen As Integer
        Dim Getreide As Integer
        Dim name As String
    End Structure

End Module
