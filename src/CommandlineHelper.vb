''' <summary>
''' Summary description for CommandlineHelper.
''' </summary>
Public Class CommandlineHelper

    ''' <summary>
    ''' Holds the tokens in command-line order in a 1-based VB Collection; item 1 is the executable
    ''' token exactly as written, quotes included.
    ''' </summary>
    Private args As New Collection()
    Private startupDirectory As String
    Private executableFilename As String
    Private workDirectory As String


    Private verbose As Boolean = False
    Public Sub New()
        Parse()
    End Sub 'New
    Public Sub New(verbose As Boolean)
        Me.verbose = verbose
        Parse()
    End Sub 'New

    ''' <summary>
    ''' The count includes the executable token, so a program started with no arguments reports 1.
    ''' </summary>
    Public Function GetCount() As Integer
        Return args.Count
    End Function

    Public Function GetStartupDirectory() As String
        Return Me.startupDirectory
    End Function

    Public Function GetWorkDirectory() As String
        Return Me.workDirectory
    End Function

    Public Function GetExecutableFilename() As String
        Return Me.executableFilename
    End Function

    ''' <summary>
    ''' Splits Environment.CommandLine at spaces outside double quotes, keeping the quote characters
    ''' inside the tokens; each extra space outside quotes adds an empty token, so `app.exe  /x`
    ''' gives "app.exe", "", "/x".
    ''' </summary>
    Private Sub Parse()

        Dim i As Integer
        Dim line As String = System.Environment.CommandLine

        Dim paramStr As String = ""
        Dim inQuotes As Boolean = False
        For i = 0 To Len(line) - 1
            If line(i) = """"c Then
                If inQuotes Then inQuotes = False Else inQuotes = True
            End If

            If line(i) = " "c Then
                If Not inQuotes Then
                    args.Add(paramStr)
                    If verbose Then
                        Console.Write(" " & paramStr & vbCrLf)
                    End If
                    paramStr = ""
                Else
                    paramStr = paramStr & line(i)
                End If
            Else
                paramStr = paramStr & line(i)
            End If
        Next i
        ' A trailing space already flushed the last token, so only non-empty leftovers are added
        ' here.
        If Len(paramStr) > 0 Then
            args.Add(paramStr)
            If verbose Then
                Console.Write(" " + paramStr + vbCrLf)
            End If
        End If

        workDirectory = System.IO.Directory.GetCurrentDirectory()
        executableFilename = CStr(args(1))
        ' A backslash at index 0 does not count, so such a name, or one with no backslash, falls
        ' back to the working directory.
        If (executableFilename.LastIndexOf("\") > 0) Then
            ' The folder keeps the last backslash, and an opening quote is dropped. "C:\App\x.exe"
            ' with or without its quotes gives C:\App\.
            startupDirectory = Left(executableFilename, executableFilename.LastIndexOf("\") + 1).TrimStart(""""c)
        Else
            startupDirectory = workDirectory & "\"
        End If

        If verbose Then
            Console.Write(">executable : " + executableFilename + vbCrLf)
            Console.Write(">startup dir: " + startupDirectory + vbCrLf)
            Console.Write(">work    dir: " + workDirectory + vbCrLf)
        End If
    End Sub

    '** PARAMETERS *********************************************
    Public Function GetParameterCount() As Integer
        Return args.Count
    End Function

    Public Function GetParameter(param As String) As String
        Dim value As String = ""
        Dim arg As String
        Dim i As Integer

        ' The match is a case-insensitive prefix, so "v" also matches "/verbose", and the loop
        ' keeps going, so the last match wins; "/Port=80" for "port" gives "80".
        For i = 1 To args.Count
            arg = CStr(args(i))
            If (LCase(arg).StartsWith("/" + LCase(param))) Then
                ' With no "=", InStr returns 0 and Mid from 1 returns the whole token, so "/debug"
                ' yields "/debug".
                value = Mid(arg, InStr(arg, "=") + 1)
            ElseIf LCase(arg).StartsWith("-" + LCase(param)) Then
                value = Mid(arg, InStr(arg, "=") + 1)
            End If
        Next i

        Return value
    End Function
    Public Function GetParameter(param As String, defaultvalue As String) As String
        Dim p As String = GetParameter(param)
        ' In VB string comparison Nothing equals "", so both "no match" and an empty value such as
        ' "/x=" take the default.
        If p = Nothing Then p = defaultvalue
        Return p
    End Function

    Public Function GetParameterValue(param As String) As Integer
        Dim valueText As String = GetParameter(param)
        ' Val reads only the leading number, so "12abc" gives 12 and missing or non-numeric text
        ' gives 0.
        Dim ival As Integer = CInt(Val(valueText))
        Return ival
    End Function

    Public Function HasParameter(param As String) As Boolean
        Dim value As Boolean = False
        Dim arg As String
        Dim i As Integer

        ' Uses the same prefix test as GetParameter and ignores anything after "=".
        For i = 1 To args.Count
            arg = CStr(args(i))
            If LCase(arg).StartsWith("/" + LCase(param)) Then
                value = True
            ElseIf LCase(arg).StartsWith("-" + LCase(param)) Then
                value = True
            End If
        Next i

        Return value
    End Function


End Class
