''' <summary>
''' Paper form for PDF output, numbered the same way as PRINT_SIZE: A4 is 0 and LETTER is 1.
''' </summary>
Public Enum PDF_FORM_SIZE
    A4 = 0
    LETTER = 1
End Enum
