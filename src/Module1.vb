Imports System.Data.SqlClient
Imports System.Data.OleDb 'oledb
Imports System.Windows.Forms
Imports System.Media 'SoundPlayer

Imports System.Drawing.Printing 'PrintDocument

''' <summary>
''' Public fields here are global and start as Nothing until assigned.
''' </summary>
Module Module1
    Public sqlDeciaml As String
    Public strEncrypt, strDialog As String
End Module
