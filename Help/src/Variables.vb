''' <summary>
''' Holds application-wide state shared by every form: the chosen options and a set of interface
''' strings. Because module members are shared, any code can read or replace Option_WebzDitor and
''' LANGUAGEs directly, with no setup call, and until something assigns them each string field is
''' Nothing. Both holders are structures, so copying one into a local variable gives an independent
''' value, and changes to that copy do not reach the shared field.
''' </summary>
Module Variables

    ''' <summary>
    ''' Single shared instance of the options. Write to its fields through this field itself,
    ''' because a structure read into another variable is a copy.
    ''' </summary>
    Public Option_WebzDitor As OPTIONSS
    Public Structure OPTIONSS
        Dim Language As String
    End Structure
    ''' <summary>
    ''' Single shared set of interface strings. Every field starts as Nothing, so readers see no
    ''' text until a value is assigned.
    ''' </summary>
    Public LANGUAGEs As LANGUAGE
    Structure LANGUAGE
        Dim Val1 As String
        Dim Val2 As String
        Dim Val3 As String
        Dim Val4 As String
        Dim Val5 As String
        Dim Val6 As String
        Dim Val7 As String
        Dim Val8 As String
        Dim Val9 As String
        Dim Val10 As String
        Dim Val11 As String
        Dim Val12 As String
        Dim Val13 As String
        Dim Val14 As String
        Dim Val15 As String
        Dim Val16 As String
        Dim Val17 As String
        Dim Val18 As String
        Dim Val19 As String
        Dim Val20 As String
        Dim Val21 As String
        Dim Val22 As String
        Dim Val23 As String
        Dim Val24 As String
        Dim Val25 As String
        Dim Val26 As String
        Dim Val27 As String
        Dim Val28 As String
        Dim Val29 As String
        Dim Val30 As String
        Dim Val31 As String
        Dim Val32 As String
        Dim Val33 As String
        Dim Val34 As String
        Dim Val35 As String
        Dim Val36 As String
        Dim Val37 As String
        ''' <summary>
        ''' Second group of numbered strings, ToolBox1 through ToolBox65, kept apart from the Val
        ''' entries.
        ''' </summary>
        Dim ToolBox1 As String
        Dim ToolBox2 As String
        Dim ToolBox3 As String
        Dim ToolBox4 As String
        Dim ToolBox5 As String
        Dim ToolBox6 As String
        Dim ToolBox7 As String
        Dim ToolBox8 As String
        Dim ToolBox9 As String
        Dim ToolBox10 As String
        Dim ToolBox11 As String
        Dim ToolBox12 As String
        Dim ToolBox13 As String
        Dim ToolBox14 As String
        Dim ToolBox15 As String
        Dim ToolBox16 As String
        Dim ToolBox17 As String
        Dim ToolBox18 As String
        Dim ToolBox19 As String
        Dim ToolBox20 As String
        Dim ToolBox21 As String
        Dim ToolBox22 As String
        Dim ToolBox23 As String
        Dim ToolBox24 As String
        Dim ToolBox25 As String
        Dim ToolBox26 As String
        Dim ToolBox27 As String
        Dim ToolBox28 As String
        Dim ToolBox29 As String
        Dim ToolBox30 As String
        Dim ToolBox31 As String
        Dim ToolBox32 As String
        Dim ToolBox33 As String
        Dim ToolBox34 As String
        Dim ToolBox35 As String
        Dim ToolBox36 As String
        Dim ToolBox37 As String
        Dim ToolBox38 As String
        Dim ToolBox39 As String
        Dim ToolBox40 As String
        Dim ToolBox41 As String
        Dim ToolBox42 As String
        Dim ToolBox43 As String
        ''' <summary>
        ''' Visual Basic names are case-insensitive, so this field is reached as ToolBox44 like its
        ''' neighbours.
        ''' </summary>
        Dim ToolBoX44 As String
        Dim ToolBox45 As String
        Dim ToolBox46 As String
        Dim ToolBox47 As String
        Dim ToolBox48 As String
        Dim ToolBox49 As String
        Dim ToolBox50 As String
        Dim ToolBox51 As String
        Dim ToolBox52 As String
        Dim ToolBox53 As String
        Dim ToolBox54 As String
        Dim ToolBox55 As String
        Dim ToolBox56 As String
        Dim ToolBox57 As String
        Dim ToolBox58 As String
        Dim ToolBox59 As String
        Dim ToolBox60 As String
        Dim ToolBox61 As String
        Dim ToolBox62 As String
        Dim ToolBox63 As String
        Dim ToolBox64 As String
        Dim ToolBox65 As String
    End Structure
End Module
