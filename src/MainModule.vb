''' <summary>
''' Shared state of the program: the lines of Setting.dat, the Starter row, the current
''' organisation, the chosen project's risks and the risk map's rows.
''' </summary>
Public Module MainModule
    ' WAY(1) .. : the lines of Setting.dat; WAY(3) is the connection string.
    Public WAY(10)
    ' The update source's address, its user and password, and the program's version (Starter).
    Public ADR, UN, UP, VER
    ' CP(10, 1) is the current organisation.
    Public CP(10, 1)
    ' CRisk(field, row): the chosen project's risks, rows from 1.
    Public CRisk(11, 0)
    ' mp(row, field): the risks on the map; mp(0, 0) holds the count of rows.
    Public mp(0, 10)
    ' A colour per risk of the list.
    Public clr1(0) As Color

    Sub ProjLoad()
    End Sub

    Sub Expertselect()
    End Sub

    Sub MAPC()
    End Sub

    Sub Prog_end()
    End Sub
End Module
