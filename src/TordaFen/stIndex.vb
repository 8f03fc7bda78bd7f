Namespace TordaFen
''' <summary>
''' Indexes into stName of the preset memory names (memory n: 251+2n up, 252+2n down).
''' </summary>
Public Enum stIndex
    STR253 = 253
    STR254
    STR255
    STR256
    STR257
    STR258
    STR259
    STR260
    STR261
    STR262
    STR263
    STR264
    STR265
    STR266
    STR267
    STR268
End Enum
End Namespace
