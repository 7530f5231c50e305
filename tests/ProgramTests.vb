Imports Xunit

''' <summary>
''' Runs the example, checking each job's line.
''' </summary>
Public Class ProgramTests
  ''' <summary>The example prints the line.</summary>
  <Theory>
  <InlineData("Firmware 2.0: True Succeeded, again False")>
  <InlineData("Monetic: Success")>
  <InlineData("Rental: Success Success bike 7")>
  <InlineData("Reader: True allowed, True SN42, True")>
  <InlineData("Recycle: Success")>
  Sub PrintsJob(line As String)
    Dim output As New IO.StringWriter
    Console.SetOut(output)
    Example.Program.Main()
    Assert.Contains(line, output.ToString().Split(Environment.NewLine))
  End Sub
End Class
