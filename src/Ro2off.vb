' Treats DATA as a CRLF-separated list of file paths and, on a background worker, replaces the
' first box's text with the second's throughout each existing file, driving a progress bar.
' Setting DATA raises Changed.
Imports System.ComponentModel
Imports System.IO
Public Class Ro2off
    Public Event Changed(ByVal e As String)
    Private _data As String
    Public Property DATA() As Object
        Get
            Return _data
        End Get
        Set(ByVal value As Object)
            _data = value
            RaiseEvent Changed(_data)
        End Set
    End Property   

    Private Sub VistaButton2_Click(sender As Object, e As EventArgs) Handles VistaButton2.Click
        ' A second click while running is ignored, since RunWorkerAsync throws on a busy worker.
        If BackgroundWorker1.IsBusy Then Exit Sub
        ' The texts go to the worker as its argument, since DoWork runs off the UI thread.
        BackgroundWorker1.RunWorkerAsync({TextBox13.Text, TextBox14.Text})
    End Sub
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim d = Split(DATA, vbCrLf)
        Dim i As Integer
        For Each fileName In d

            ' Missing paths and blank entries are skipped but still count toward progress.
            If File.Exists(fileName) Then
                File.WriteAllText(fileName, Replace(File.ReadAllText(fileName, System.Text.Encoding.Default), e.Argument(0), e.Argument(1)), System.Text.Encoding.Default)
            End If
            If UBound(d) > 0 Then
                ' With three paths UBound is 2, giving reports of 0, 50 and 100.
                BackgroundWorker1.ReportProgress((i / UBound(d)) * 100)
            Else
                BackgroundWorker1.ReportProgress(100)
            End If
            i += 1
        Next
    End Sub
    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        MbProgressBar1.Value = e.ProgressPercentage
    End Sub
End Class
