' Stand-in for the shipboard LIMS web service, a server that can't be had here. It answers the
' program's SamplesGet-Bugwin requests over HTTP from a data file of samples, one a line after a
' heading line: expedition,sample type,sample ID,top [cm],bottom [cm],top [m],bottom [m]. It keeps
' the samples of the query's expedition and sample type and answers them on one line, in the form
' that frmNewSample reads: each sample's depths (top and bot, each value followed by a comma)
' first, then its label_id.
' Start: mono LimsStandIn.exe <data file> [port, 8080 if left out]; the program reaches it through
' http_proxy=http://localhost:<port>, whatever host name it asks for.
Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Net
Imports System.Text

Module LimsServer

    Sub Main(ByVal Args As String())
        Dim Port As String = If(Args.Length > 1, Args(1), "8080")
        Dim Listener As New HttpListener
        Listener.Prefixes.Add("http://+:" & Port & "/")
        Listener.Start()
        Console.WriteLine("LIMS stand-in on port " & Port & ", samples from " & Args(0))
        Do
            Dim Context As HttpListenerContext = Listener.GetContext()
            ' The filters name their values in single quotes, doubled inside a value.
            Dim Filters As String = If(Context.Request.QueryString("samplefilters"), "")
            Dim Found As New List(Of String)
            For Each Line As String In File.ReadAllLines(Args(0)).Skip(1)
                Dim Field As String() = Line.Split(","c)
                If Field.Length < 7 Then Continue For
                If Filters.Contains("x_expedition='" & Field(0).Replace("'", "''") & "'") And Filters.Contains("sample_type='" & Field(1).Replace("'", "''") & "'") Then
                    Found.Add(String.Format("{{""depths"":{{""top"":""{0}"",""bot"":""{1}"",""scale_id"":""11311""}},""label_id"":""{2}"",""offset_top_cm"":""{3}"",""offset_bot_cm"":""{4}"",""sample_type"":""{5}""}}", Field(5), Field(6), Field(2), Field(3), Field(4), Field(1)))
                End If
            Next
            Console.WriteLine(Context.Request.RawUrl & ": " & Found.Count & " samples")
            Dim Body As Byte() = Encoding.UTF8.GetBytes("[" & String.Join(",", Found) & "]")
            Context.Response.ContentType = "application/json"
            Context.Response.OutputStream.Write(Body, 0, Body.Length)
            Context.Response.Close()
        Loop
    End Sub

End Module
