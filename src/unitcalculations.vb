Public Class unitcalculations

    'the variables, global for use throughout this class
    ' Public for access outside this class
    Public mdoubresult As Double
    Public mdoubinput As Double
    Public mdouboutput As Double


    Public Function unitresultsi() As Double
        'multiplies input and output and returns results
        unitresultsi = mdoubinput * mdouboutput

    End Function

    ''' <summary>
    ''' A zero mdouboutput gives Infinity, or NaN when mdoubinput is also zero, instead of an error.
    ''' </summary>
    Public Function initresultnsi() As Double
        'divides input with output and returns results
        initresultnsi = mdoubinput / mdouboutput

    End Function
End Class
