''' <summary>
''' Holds literature citations, as constant strings, for mineral-pair geothermometer calibrations
''' and an amphibole geobarometer. The prefixes group them as garnet-amphibole, garnet-pyroxene,
''' garnet-biotite, amphibole-plagioclase, clinopyroxene-amphibole and amphibole pressure, and
''' numbered suffixes tell the entries within a group apart. Beside them sits one mutable string,
''' dispInfo, which any code in the project can reach without an instance because it is a Public
''' module member. The module does no work of its own and needs no call order.
''' </summary>
Module SensorInfo

    ''' <summary>
    ''' Starts as Nothing until some code assigns it. Being module-level, it holds one value for the
    ''' whole run, so each assignment replaces whatever the previous writer left.
    ''' </summary>
    Public dispInfo As String

    ''' <summary>
    ''' Same text as infGrtBi1, so editing one citation does not change the other.
    ''' </summary>
    Public Const infGrtAmf1 = "Perchuk L.L. Derivation of termodynamically consistent system of geothermometers and geobabarometers for metamorphic and magmatic rocks. In: Progress in metamorphic and magmatic petrology. Ed. L.L. Perchuk. Cambridge University Press. 1990. P. 93-112."
    Public Const infGrtAmf2 = "Krogh Ravna, E.J. Distribution of Fe2+ and Mg between coexisting garnet and hornblende in synthetic and natural systems: an empirical calibration of the garnet-hornblende Fe-Mg geothermometer // Lithos, 2000. V. 53. P.  265-277"
    Public Const infGrtAmf3 = "Wells P.R.A. P-T conditions in the Moines of the Central Highlands,  Scotland. //J. Geol. Soc. London, 1979. V.136. P. 663-671."
    Public Const infGrtAmf4 = "Graham C.M., Powell R. A garnet-hornblende geothermometer: calibration, testing, and application to the Pelona Schist, Southern California. // J. Metamorf.Geol., 1984. V.2, N.1. P. 33-42."
    ''' <summary>
    ''' Same citation as infGrtPxn3. It is a garnet-clinopyroxene paper, so it is listed under both
    ''' the garnet-amphibole and garnet-pyroxene groups.
    ''' </summary>
    Public Const infGrtAmf5 = "Powell R. Regression diagnostics and robust regression in geothermometer/geobarometer calibration: the garnet-clinopyroxene geothermometer revised. // J. Metamorphic Geol., 1985. V.3, N.3. P. 231-243."
    Public Const infGrtAmf6 = "Perchuk L.L., Lavrent'eva I.V. Some equilibria involving garnet, orthopyroxene and amphibole as geothermometers and geobarometers for metamorphic rocks. Experiment-89, Informative volume, Moscow: Nauka, 1990. P. 44-45."

    ''' <summary>
    ''' Garnet-clinopyroxene group, with four entries numbered 1 to 4.
    ''' </summary>
    Public Const infGrtPxn1 = "Krogh E.J. The garnet-clynopyroxene Fe-Mg geothermometer - a reinterpretation of existing experimental data // Contributions to Mineralogy and Petrology, 1999. P. 44-48."
    Public Const infGrtPxn2 = "Ravna E.K. The garnet-clynopyroxene Fe-Mg geothermometer: an updated calibration //Journal of metamorphic Geology, 2000. V 18, №2, March. P. 211-219."
    Public Const infGrtPxn3 = "Powell R. Regression diagnostics and robust regression in geothermometer/geobarometer calibration: the garnet-clinopyroxene geothermometer revised. // J. Metamorphic Geol., 1985. V.3, N.3. P. 231-243."
    Public Const infGrtPxn4 = "Ai Y.  A revision of garnet-clinopyroxene Fe(2+)-Mg exchange geothermometer.// Contrib. Mineral and Petrol., 1994. V.115, N. 4. P. 467-473."

    ''' <summary>
    ''' Only one garnet-biotite entry, and its text repeats infGrtAmf1 word for word.
    ''' </summary>
    Public Const infGrtBi1 = "Perchuk L.L. Derivation of termodynamically consistent system of geothermometers and geobabarometers for metamorphic and magmatic rocks. In: Progress in metamorphic and magmatic petrology. Ed. L.L. Perchuk. Cambridge University Press. 1990. P. 93-112."

    ' amphibole-plagioclase geothermometer
    Public Const infHblPl1 = "Blundy J.D., Holland T.J.B. Calcic amphibole equilibria and a new amphibole-plagioclase geothermometer. // Contrib. Mineral. and Petrol., 1990. V.104, N. 2. P. 208-224."
    ''' <summary>
    ''' Second entry of the four-item amphibole-plagioclase group, whose suffixes run from 1 to 4.
    ''' </summary>
    Public Const infHblPl2 = "Holland T., Blundy J. Non-ideal interactions in calcic amphiboles and their bearing on amphibole-plagioclase thermometry // Contrib. Mineral. Petrol., 1994. V.116. P. 433-447."
    Public Const infHblPl3 = "Jaques A.L., Blake D.H., Donchak P.J.T. Regional metamorphism in the Selwyn Range area, north-west Queensland. // BMR Journal of Australian Geology and Geophysics, 1982. V. 7, N.3. P. 181-196."
    Public Const infHblPl4 = "Spear F.S. Amphibole-plagioclase equilibria: a empirical model for the relation albite + tremolite = edenite + quatz. // Contrib. Miner. and Petrol., 1981. V. 77, N.4. P. 355-364."

    ' clinopyroxene-amphibole geothermometer
    Public Const infHblCpx1 = "Plyusnina L.P. Experimental study on metabasite equilibria, geothermometry. In: Experiment in the solution of topical problems in geology. M.: Nauka, 1986. P. 174-183. (in Russian)"

    ' amphibole geobarometer
    Public Const infHblBar1 = "Hammarstrom J. M., Zen E-An. Aluminium in hornblende: an empirical igneous geobarometer // Amer. Miner., 1986. V. 71. № 11/12. P. 1297-1313."
    ''' <summary>
    ''' Second and last amphibole barometer citation. Its Bar prefix sets it apart from the
    ''' temperature calibrations above.
    ''' </summary>
    Public Const infHblBar2 = "Schmidt M.W. Experimental calibration of the Al-in-hornblende geobarometer at 650 C, 3.5-13.0 kbar. // Terra abstracts, 1991. V.3, N.1. P. 30."

End Module
