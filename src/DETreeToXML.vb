''' <summary>
''' Turns elements of the data file into the objects the calculation uses.
''' </summary>
Public Module DETreeToXML

    ''' <summary>
    ''' One accuracy band of a range, as text: pressures in kPa, specPercent in % of reading and
    ''' specAbs in kPa. A missing element gives Nothing.
    ''' </summary>
    Public Class AccuracyBand
        Public max As String
        Public min As String
        Public specPercent As String
        Public specAbs As String
    End Class

    Public Function AccuracyBandToClass(ByVal accuracy As XElement) As AccuracyBand
        Return New AccuracyBand With {.max = accuracy.Elements("maxP").Value, .min = accuracy.Elements("minP").Value,
                                      .specPercent = accuracy.Elements("specPerc").Value, .specAbs = accuracy.Elements("specPress").Value}
    End Function

End Module
