''' <summary>
''' These Public fields live for the whole process. They start as Nothing, zero or False until
''' assigned, and nothing here resets them between drawings.
''' </summary>
Module GlobalVars

    ''' <summary>
    ''' As Module members, these fields can be read or written by bare name from any code in the
    ''' project. A local variable with the same name hides the field inside that method.
    ''' </summary>
    Public gRootPath As String
    Public gGraphicGroup As Integer
    Public gUseDimensions As Boolean

    Public medType As String
    Public unitsym As String
    Public pvmtsym As String
    Public pvmt As String
    Public ltCurbType As String
    Public medCurbType As String
    Public rtCurbType As String

    ''' <summary>
    ''' None of these Doubles has bounds or validation here, so any range a caller relies on must be
    ''' enforced where the value is assigned or read.
    ''' </summary>
    Public t4 As Double
    Public t3 As Double
    Public t2 As Double
    Public t1 As Double
    Public a1 As Double
    Public s1 As Double
    Public bSafetyEdge As Boolean
    Public swslope As Double
    Public swthick As Double


    Public leaoff As Double
    Public wcm As Double
    Public wsl As Double
    Public wcl As Double
    Public wlm As Double
    Public wrm As Double
    Public wcr As Double
    Public wsr As Double

    Public le As Double
    Public re As Double
    Public wli As Double
    Public wls As Double
    Public wlo As Double
    Public wri As Double
    Public wrs As Double
    Public wro As Double
    Public wlis As Double
    Public wris As Double

    Public lb As Double
    Public rb As Double

    Public wzo As Double
    Public zso As Double
    Public wzm As Double
    Public zsm As Double
    Public vertFactor As Double

    Public textHeight As Double
    Public crossSlope As Double
    Public scaleFactor As Double

    Public topDim As Double
    Public botDim As Double
    Public midDim As Double
    Public crbDim As Double
    Public medDim As Double

    Public exdimline As Double
    Public xth As Double
    Public hatchscale As Double
    Public l_vert As Double
    Public l_dist As Double
    ''' <summary>
    ''' unitprec is an Integer, unlike its Double neighbours, so a fractional value assigned to it
    ''' is rounded or rejected by the compiler.
    ''' </summary>
    Public unitprec As Integer

    ''' <summary>
    ''' These two flags are independent, so both sides may be set at once.
    ''' </summary>
    Public bLeftOpp As Boolean
    Public bRightOpp As Boolean
    Public levelMessage As Boolean
    Public levelName As String
End Module
