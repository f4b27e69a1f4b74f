''' <summary>
''' A Windows Forms MDI child that builds a fixed tree of sols, observations, activities and data
''' products, stacks those controls vertically, and copies selected observations into the editor
''' window. On load it fills arraySol with five MissionSol objects through chained AddObservation,
''' AddActivity and AddDataProduct calls, then calls redraw. redraw walks the four levels in array
''' order with one running Y cursor; it shows the children of expanded nodes, slots in indented
''' detail panels, and hides everything under a collapsed node. The toolbar's "Copy to Editor"
''' button sends each selected observation to CopyObservation, which rebuilds it in the editor's
''' first sol. The FilterArrow handler toggles the filter panel by moving and resizing Panelmain.
''' </summary>
Public Class MissionLib
    Implements Palette

    ''' <summary>
    ''' Holds the top-level sols in display order. Load sizes it to exactly five slots, and redraw
    ''' and the toolbar handler loop to UBound, so every slot must hold a sol before either runs.
    ''' </summary>
    Public arraySol() As MissionSol
    Public strInstrumentFilter

    ''' <summary>
    ''' InitializeComponent creates the designer controls used below, such as Panelmain, ToolBar3,
    ''' FilterArrow and FilterPanel, so it must run before Load or any handler touches them.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Gives Palette callers the panel that hosts the tree, without exposing the rest of the form.
    ''' </summary>
    Public ReadOnly Property TreePanel() As Panel Implements Palette.TreePanel
        Get
            Return Panelmain
        End Get
    End Property

    Public ReadOnly Property TopWindow() As MainWin Implements Palette.TopWindow
        Get
            ' MdiParent is a Form and is converted implicitly to MainWin, so this throws
            ' InvalidCastException if the form is parented to any other window type. It returns
            ' Nothing when there is no parent.
            Return MdiParent
        End Get
    End Property

    ''' <summary>
    ''' Builds five hard-coded sols and then lays them out. Every index used below assumes that each
    ''' Add call appends at the next free position of its parent's array.
    ''' </summary>
    Private Sub MissionLib_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Bound 4 gives slots 0 to 4, which matches the five assignments at the end of this
        ' method. Adding a sixth sol means raising this bound too.
        ReDim arraySol(4)

        '**********************************************
        'Demonstration data for Prototype Stage One
        Dim solDemo1 As New MissionSol("Sol 1", Me)

        ' The first observation added to a sol becomes arrayObservation(0), and later calls fill 1
        ' and 2. The arrayObservation(0) references below depend on this order.
        solDemo1.AddObservation("Pre_drive_Pcam2_13filter_KunLun_KongurTagh", "Chemical")

        'Activity 1
        solDemo1.arrayObservation(0).AddActivity("fullframe_13filter_KunLun_KongurTagh", "Pancam", 0, "KunLun Knogur Tagh", "Rock")
        ' AddActivity takes name, instrument, integer priority, target and target type in that
        ' order. CopyObservation reads them back from the matching labels in the same order.
        ' AddDataProduct takes a name and a status string, here one of "Downloaded", "Downloading"
        ' or "Pending".
        solDemo1.arrayObservation(0).arrayActivity(0).AddDataProduct("Data Product 1", "Downloaded")
        solDemo1.arrayObservation(0).arrayActivity(0).AddDataProduct("Data Product 2", "Downloading")

        'Activity 2
        solDemo1.arrayObservation(0).AddActivity("cal_target_L234567Rall", "Pancam", 0, "L1234567", "Rall")
        'This Segment is the calibration target portion of the observation of KunLun Knogur Tagh
        solDemo1.arrayObservation(0).arrayActivity(1).AddDataProduct("Data Product 1", "Pending")
        ' Each extra data product is appended after the previous one, so this activity ends up
        ' with three.
        solDemo1.arrayObservation(0).arrayActivity(1).AddDataProduct("Data Product 2", "Pending")
        solDemo1.arrayObservation(0).arrayActivity(1).AddDataProduct("Data Product 3", "Pending")

        ' The second observation of this sol, reached below as arrayObservation(1).
        solDemo1.AddObservation("Pre_drive_Pcam2_13filter_Stonehenge_Hurlers", "Chemical")

        'Activity 1
        solDemo1.arrayObservation(1).AddActivity("Half_Frame_13filter_Stonehenge_Hurlers", "Pancam", 0, "Stonehenge Hurlers", "Rock")
        solDemo1.arrayObservation(1).arrayActivity(0).AddDataProduct("Data Product 1", "Downloading")

        'Activity 2
        solDemo1.arrayObservation(1).AddActivity("cal_target_L234567Rall", "Pancam", 0, "L234567", "Rall")
        'This Segment is the calibration target portion of the observation of The Stonehenge Hurlers
        solDemo1.arrayObservation(1).arrayActivity(1).AddDataProduct("Data Product 1", "Downloaded")
        solDemo1.arrayObservation(1).arrayActivity(1).AddDataProduct("Data Product 2", "Downloading")
        solDemo1.arrayObservation(1).arrayActivity(1).AddDataProduct("Data Product 3", "Pending")

        solDemo1.AddObservation("Pre_Drive_Pcam_tracks_Caterpillar", "Chemical")

        'Activity 1
        solDemo1.arrayObservation(2).AddActivity("Systematic_ground_survey_13filter", "Pancam", 1, "Ground", "Ground")
        ' The activity above has priority 1. Because CopyObservation reads the priority back from
        ' label text, this value must stay a number.
        solDemo1.arrayObservation(2).arrayActivity(0).AddDataProduct("Data Product 1", "Pending")

        'Activity 2
        solDemo1.arrayObservation(2).AddActivity("cal_target_L234567Rall", "Pancam", 0, "L234567", "Rall")
        'This Segment is the calibration target portion of the ground tracks survey
        solDemo1.arrayObservation(2).arrayActivity(1).AddDataProduct("Data Product 1", "Downloading")
        solDemo1.arrayObservation(2).arrayActivity(1).AddDataProduct("Data Product 2", "Downloaded")
        solDemo1.arrayObservation(2).arrayActivity(1).AddDataProduct("Data Product 3", "Downloading")

        '**********************************************
        'Demonstration data for Prototype Stage One
        Dim solDemo2 As New MissionSol("Sol 2", Me)

        ' A sol object is filled completely before it is stored in arraySol, so nothing here
        ' depends on redraw running first.
        solDemo2.AddObservation("Pre_drive_PCAM_thermo_context", "Physical")

        'Adding Activity 1
        solDemo2.arrayObservation(0).AddActivity("soil_center_5filter", "Pancam", 0, "Soil", "Soil")
        solDemo2.arrayObservation(0).arrayActivity(0).AddDataProduct("Data Product 1", "Downloading")

        'Adding Activity 2
        solDemo2.arrayObservation(0).AddActivity("soil_center_13filter", "Pancam", 0, "Soil", "Soil")
        solDemo2.arrayObservation(0).arrayActivity(1).AddDataProduct("Data Product 1", "Pending")
        solDemo2.arrayObservation(0).arrayActivity(1).AddDataProduct("Data Product 2", "Pending")
        solDemo2.arrayObservation(0).arrayActivity(1).AddDataProduct("Data Product 3", "Pending")

        'Adding Activity 3
        solDemo2.arrayObservation(0).AddActivity("cal_target_13filter", "Pancam", 0, "Soil", "Soil")
        'This observation had just 2 data products and not 3 like all the others.
        solDemo2.arrayObservation(0).arrayActivity(2).AddDataProduct("Data Product 1", "Pending")
        solDemo2.arrayObservation(0).arrayActivity(2).AddDataProduct("Data Product 2", "Pending")

        ' Activities in this observation use priority 2 and two different instruments. Any
        ' instrument string is accepted as given.
        solDemo2.AddObservation("AM_PMA_Clouds_AND_Ground", "Atmosphere")

        'Adding Activity 1
        solDemo2.arrayObservation(1).AddActivity("Pancam_Sky", "Pancam", 2, "Sky", "Sky")
        solDemo2.arrayObservation(1).arrayActivity(0).AddDataProduct("Data Product 1", "Downloaded")
        solDemo2.arrayObservation(1).arrayActivity(0).AddDataProduct("Data Product 2", "Downloaded")

        'Adding Activity 2
        solDemo2.arrayObservation(1).AddActivity("Navcam_east", "Navcam", 2, "Sky", "Sky")
        solDemo2.arrayObservation(1).arrayActivity(1).AddDataProduct("Data Product 1", "Pending")
        solDemo2.arrayObservation(1).arrayActivity(1).AddDataProduct("Data Product 2", "Pending")
        solDemo2.arrayObservation(1).arrayActivity(1).AddDataProduct("Data Product 3", "Downloading")

        solDemo2.AddObservation("PreDrive_PMA_mini_Sky_AND_Ground_Anytime", "Atmosphere")

        'Adding Activity 1
        solDemo2.arrayObservation(2).AddActivity("MTES_20_MRAD", "Mini-TES", 0, "", "")
        ' The activity above passes empty target and target type strings. CopyObservation carries
        ' them over unchanged as empty label text.
        solDemo2.arrayObservation(2).arrayActivity(0).AddDataProduct("Data Product 1", "Pending")
        solDemo2.arrayObservation(2).arrayActivity(0).AddDataProduct("Data Product 2", "Downloaded")
        solDemo2.arrayObservation(2).arrayActivity(0).AddDataProduct("Data Product 3", "Downloading")

        'Adding Activity 2
        solDemo2.arrayObservation(2).AddActivity("Pancam_Sun", "Pancam", 0, "Sun", "Sun")
        solDemo2.arrayObservation(2).arrayActivity(1).AddDataProduct("Data Product 1", "Downloading")
        solDemo2.arrayObservation(2).arrayActivity(1).AddDataProduct("Data Product 2", "Downloading")

        'Demo Data for Sol 3
        Dim solDemo3 As New MissionSol("Sol 3", Me)

        ' Observations in Sol 3 have up to five activities, reached as arrayActivity(0) through
        ' arrayActivity(4).
        solDemo3.AddObservation("End_Drive_StutterStep_Penultimate_And_Ultimate", "Physical")

        'Activity 1
        solDemo3.arrayObservation(0).AddActivity("Penultimate_Front_Hazcam", "Front Hazcam", 0, "", "")
        solDemo3.arrayObservation(0).arrayActivity(0).AddDataProduct("Data Product 1", "Downloading")
        solDemo3.arrayObservation(0).arrayActivity(0).AddDataProduct("Data Product 2", "Pending")
        solDemo3.arrayObservation(0).arrayActivity(0).AddDataProduct("Data Product 3", "Pending")

        'Activity 2 with Hazcam Activity
        solDemo3.arrayObservation(0).AddActivity("Ultimate_Front_Hazcam", "Front Hazcam", 0, "", "")
        'This Segment is the Hazcam portion of the observation of Ultimate
        solDemo3.arrayObservation(0).arrayActivity(1).AddDataProduct("Data Product 1", "Downloaded")
        solDemo3.arrayObservation(0).arrayActivity(1).AddDataProduct("Data Product 2", "Downloaded")

        'Activity 3 with Rear Hazcam Activity
        solDemo3.arrayObservation(0).AddActivity("Ultimate_Rear_Hazcam", "Rear Hazcam", 0, "", "")
        'This Segment is the documentation Hazcam portion of the observation of Ultimate Rear
        solDemo3.arrayObservation(0).arrayActivity(2).AddDataProduct("Data Product 1", "Pending")
        solDemo3.arrayObservation(0).arrayActivity(2).AddDataProduct("Data Product 2", "Downloading")

        ' This observation has five activities with one or two data products each. redraw stacks
        ' each one as its own row when expanded.
        solDemo3.AddObservation("Pre_Drive_IDD_TouchNGo_Bitterroot_FLats", "Physical")

        'Activity 1
        solDemo3.arrayObservation(1).AddActivity("IDD_Unstow", "IDD", 0, "", "")
        solDemo3.arrayObservation(1).arrayActivity(0).AddDataProduct("Data Product 1", "Downloaded")

        'Activity 2
        solDemo3.arrayObservation(1).AddActivity("Open_APXS_doors", "APXS", 0, "", "")
        solDemo3.arrayObservation(1).arrayActivity(1).AddDataProduct("Data Product 1", "Downloaded")

        'Activity 3
        solDemo3.arrayObservation(1).AddActivity("Placement_APXS_Flats1", "APXS", 0, "", "")
        solDemo3.arrayObservation(1).arrayActivity(2).AddDataProduct("Data Product 1", "Downloaded")

        'Activity 4
        solDemo3.arrayObservation(1).AddActivity("Short_Flats1", "APXS", 0, "", "")
        solDemo3.arrayObservation(1).arrayActivity(3).AddDataProduct("Data Product 1", "Downloaded")

        'Activity 5 with Hazcam Activity
        solDemo3.arrayObservation(1).AddActivity("Hazcam_doc_of_APXS", "Hazcam", 0, "APXS", "")
        'This Segment is the Hazcam portion of the observation of Documentation of the APXS
        solDemo3.arrayObservation(1).arrayActivity(4).AddDataProduct("Data Product 1", "Downloaded")
        solDemo3.arrayObservation(1).arrayActivity(4).AddDataProduct("Data Product 2", "Downloaded")

        ' The owner string "Itp" is passed through as given. Like the other owner values, it is
        ' stored and not checked here.
        solDemo3.AddObservation("Post_Drive_PCAM_DriveDirection", "Itp")

        'Activity 1
        solDemo3.arrayObservation(2).AddActivity("4x1_Drive_Direction", "Pancam", 0, "", "")
        solDemo3.arrayObservation(2).arrayActivity(0).AddDataProduct("Data Product 1", "Downloaded")
        solDemo3.arrayObservation(2).arrayActivity(0).AddDataProduct("Data Product 2", "Downloaded")
        solDemo3.arrayObservation(2).arrayActivity(0).AddDataProduct("Data Product 3", "Downloaded")
        solDemo3.arrayObservation(2).arrayActivity(0).AddDataProduct("Data Product 4", "Downloaded")

        'Activity 2 with Pcam Activity
        solDemo3.arrayObservation(2).AddActivity("CalTarget_L257_R1", "Pancam", 0, "L257", "R1")
        solDemo3.arrayObservation(2).arrayActivity(1).AddDataProduct("Data Product 1", "Downloaded")

        '**********************************************
        'Demonstration data for Prototype Stage One
        Dim solDemo4 As New MissionSol("Sol 4", Me)

        ' Sol 4 mixes priority 0 and 1 activities within the same observations.
        solDemo4.AddObservation("Post_drives_Pancam_fried_Egg_purg", "Geology")

        'Activity 1
        solDemo4.arrayObservation(0).AddActivity("Pancam_13filter_friedegg", "Pancam", 0, "Fried Egg", "Rock")
        solDemo4.arrayObservation(0).arrayActivity(0).AddDataProduct("Data Product 1", "Downloading")

        'Activity 2 with Pcam Activity
        solDemo4.arrayObservation(0).AddActivity("cal_target_R1234567L234567", "Pancam", 1, "R1234567", "Rock")
        'This Segment is the calibration target portion of the observation of Fried Egg.
        solDemo4.arrayObservation(0).arrayActivity(1).AddDataProduct("Data Product 1", "Downloading")

        ' Both activities in this observation share the same target and target type, and only
        ' their names and priorities differ.
        solDemo4.AddObservation("Post_drives_Mini-TES_Fried_Egg_purg", "Geology")

        'Activity 1 with Mini-TES Activity
        solDemo4.arrayObservation(1).AddActivity("Geo_Spot_Fried_egg", "Mini-TES", 0, "Fried Egg", "Rock")
        'This Segment is the Mini-TES portion of the observation of Fried Egg.
        solDemo4.arrayObservation(1).arrayActivity(0).AddDataProduct("Data Product 1", "Downloaded")
        solDemo4.arrayObservation(1).arrayActivity(0).AddDataProduct("Data Product 2", "Downloaded")
        solDemo4.arrayObservation(1).arrayActivity(0).AddDataProduct("Data Product 3", "Downloaded")

        'Activity 2 with Mini-TES Activity
        solDemo4.arrayObservation(1).AddActivity("Interferogram_Friend_Egg_observation", "Mini-TES", 1, "Fried Egg", "Rock")
        'This Segment is the Mini-TES portion of the observation of Fried Egg.
        solDemo4.arrayObservation(1).arrayActivity(1).AddDataProduct("Data Product 1", "Downloading")
        solDemo4.arrayObservation(1).arrayActivity(1).AddDataProduct("Data Product 2", "Pending")

        ' Three activities with one data product each, so this observation expands to six rows.
        solDemo4.AddObservation("AnyTime_Pancam_13filters_Sandia_area_purg", "Chemical")

        'Activity 1
        solDemo4.arrayObservation(2).AddActivity("Pancam_Mineralogy of Manzano_center", "Pancam", 0, "Manzano Center", "Rock")
        solDemo4.arrayObservation(2).arrayActivity(0).AddDataProduct("Data Product 1", "Downloading")

        'Activity 2
        solDemo4.arrayObservation(2).AddActivity("cal_target_L234567R1234567", "Pancam", 0, "L234567", "Rock")
        solDemo4.arrayObservation(2).arrayActivity(1).AddDataProduct("Data Product 1", "Downloading")

        'Activity 3
        solDemo4.arrayObservation(2).AddActivity("Pancam_Mineralogy of Diablo_Top", "Pancam", 0, "Diablo Top", "Rock")
        solDemo4.arrayObservation(2).arrayActivity(2).AddDataProduct("Data Product 1", "Downloading")

        '**********************************************
        'Demonstration data for Prototype Stage One
        Dim solDemo5 As New MissionSol("Sol 5", Me)

        ' Sol 5 begins with an activity that has empty target fields, followed by two activities
        ' that name a target.
        solDemo5.AddObservation("IDD_Barberton", "Geology")

        'Activity 1
        solDemo5.arrayObservation(0).AddActivity("IDD_Deploy", "IDD", 0, "", "")
        solDemo5.arrayObservation(0).arrayActivity(0).AddDataProduct("Data Product 1", "Pending")

        'Activity 2
        solDemo5.arrayObservation(0).AddActivity("MI_Barberton_7pos", "MI", 0, "Barberton", "Rock")
        solDemo5.arrayObservation(0).arrayActivity(1).AddDataProduct("Data Product 1", "Downloading")
        solDemo5.arrayObservation(0).arrayActivity(1).AddDataProduct("Data Product 2", "Downloading")
        'Activity 3
        solDemo5.arrayObservation(0).AddActivity("MI_Barberton_1pos_stereo", "MI", 0, "Barberton", "Rock")
        solDemo5.arrayObservation(0).arrayActivity(2).AddDataProduct("Data Product 1", "Downloading")
        solDemo5.arrayObservation(0).arrayActivity(2).AddDataProduct("Data Product 2", "Pending")

        solDemo5.AddObservation("PCAM_endurance_pan2_poct8_2x3", "Geology")

        'Activity 1
        solDemo5.arrayObservation(1).AddActivity("octant_2x3_L256R267", "Pancam", 0, "L256", "Soil")
        solDemo5.arrayObservation(1).arrayActivity(0).AddDataProduct("Data Product 1", "Downloading")
        solDemo5.arrayObservation(1).arrayActivity(0).AddDataProduct("Data Product 2", "Downloading")
        solDemo5.arrayObservation(1).arrayActivity(0).AddDataProduct("Data Product 3", "Downloading")

        'Activity 2
        solDemo5.arrayObservation(1).AddActivity("duration_placeholder", "Pancam", 0, "", "")

        ' Even this activity gets a data product. redraw calls UBound on every activity's
        ' arrayDataProduct, so each child array here must be non-null.
        solDemo5.arrayObservation(1).arrayActivity(1).AddDataProduct("Data Product 1", "Downloading")

        ' The activity names below contain spaces and signs. They are stored as label text and are
        ' not parsed.
        solDemo5.AddObservation("Mini-TES_Sky_Stare_3x1x255_AND_Ground", "Atmosphere")

        'Activity 1
        solDemo5.arrayObservation(2).AddActivity("MTES_20_MRAD_Elevation +30 degrees", "Mini-TES", 0, "Sky", "Sky")
        solDemo5.arrayObservation(2).arrayActivity(0).AddDataProduct("Data Product 1", "Downloaded")
        solDemo5.arrayObservation(2).arrayActivity(0).AddDataProduct("Data Product 2", "Downloaded")
        solDemo5.arrayObservation(2).arrayActivity(0).AddDataProduct("Data Product 3", "Downloaded")
        'Activity 2
        solDemo5.arrayObservation(2).AddActivity("MTES_20_MRAD_Elevation -20 degrees", "Mini-TES", 0, "Sky", "Sky")
        solDemo5.arrayObservation(2).arrayActivity(1).AddDataProduct("Data Product 1", "Downloaded")
        solDemo5.arrayObservation(2).arrayActivity(1).AddDataProduct("Data Product 2", "Downloaded")
        solDemo5.arrayObservation(2).arrayActivity(1).AddDataProduct("Data Product 3", "Downloaded")


        ' The index decides the vertical order, because redraw places sols from index 0 downwards.
        arraySol(0) = solDemo1
        arraySol(1) = solDemo2
        arraySol(2) = solDemo3
        arraySol(3) = solDemo4
        arraySol(4) = solDemo5

        ' Must run after all five slots are filled, because redraw dereferences every element of
        ' arraySol.
        redraw()
    End Sub

    ''' <summary>
    ''' Lays out the whole tree in one pass. Each visible control goes at the running cursor, and
    ''' the cursor then moves down by the control's height plus a 1-pixel gap. Children share the
    ''' parent's X, and only detail panels are indented. It assumes every sol, observation and
    ''' activity has a non-null child array.
    ''' </summary>
    Public Function redraw() Implements Palette.redraw
        ' Declared as Object, so the loop counters are late-bound variants. The same j, k and l
        ' are reused in both the collapsed and expanded branches.
        Dim i, j, k, l As Object
        Dim objSol As MissionSol
        Dim objObs As MissionObs
        Dim objAct As MissionAct
        Dim objDat As MissionDat

        ' SolX and SolY form the shared layout cursor for all four levels. Every visible row and
        ' detail panel advances SolY.
        Dim SolX
        Dim SolY

        ' The origin is taken from the first sol's current position. Since that sol is put back at
        ' the same point, repeated redraws keep the tree anchored in place.
        SolX = arraySol(0).Location.X
        SolY = arraySol(0).Location.Y

        For i = 0 To UBound(arraySol)
            objSol = arraySol(i)
            objSol.Location = New Point(SolX, SolY)
            objSol.Visible = True
            ' Example: a sol at Y=0 with height 20 moves the cursor to 21. If it is detailed with
            ' a 40-pixel panel, the panel goes at Y=20 and the next row starts at 61.
            SolY = SolY + objSol.Height + 1
            If objSol.isDetailed = True Then
                ' The panel is indented 20 pixels and placed at SolY-1, so it sits directly under
                ' its row without the 1-pixel gap.
                objSol.DetailPanel.Location = New Point(SolX + 20, SolY - 1)
                objSol.DetailPanel.Visible = True
                SolY = SolY + objSol.DetailPanel.Height
            Else
                objSol.DetailPanel.Visible = False
            End If

            ' A collapsed sol hides every descendant and its detail panel. The children's own
            ' isExpanded and isDetailed flags are left untouched, so expanding the sol again
            ' restores their earlier layout.
            If objSol.isExpanded = False Then
                For j = 0 To UBound(objSol.arrayObservation)
                    objObs = objSol.arrayObservation(j)
                    objObs.Visible = False
                    objObs.DetailPanel.Visible = False
                    For k = 0 To UBound(objObs.arrayActivity)
                        objAct = objObs.arrayActivity(k)
                        objAct.Visible = False
                        objAct.DetailPanel.Visible = False
                        For l = 0 To UBound(objAct.arrayDataProduct)
                            objDat = objAct.arrayDataProduct(l)
                            objDat.Visible = False
                            objDat.DetailPanel.Visible = False
                        Next
                    Next
                Next
            Else
                ' An expanded sol's observations get the same X as the sol. Only detail panels are
                ' indented, so depth is not shown by X position.
                For j = 0 To UBound(objSol.arrayObservation)
                    objObs = objSol.arrayObservation(j)
                    objObs.Location = New Point(SolX, SolY)
                    objObs.Visible = True
                    SolY = SolY + objObs.Height + 1
                    ' The same detail-panel rule as for sols. A shown panel pushes every following
                    ' row down by its height.
                    If objObs.isDetailed = True Then
                        objObs.DetailPanel.Location = New Point(SolX + 20, SolY - 1)
                        objObs.DetailPanel.Visible = True
                        SolY = SolY + objObs.DetailPanel.Height
                    Else
                        objObs.DetailPanel.Visible = False
                    End If
                    ' A collapsed observation hides its activities and data products but does not
                    ' move the cursor, so the next observation moves up into the freed space.
                    If objObs.isExpanded = False Then
                        For k = 0 To UBound(objObs.arrayActivity)
                            objAct = objObs.arrayActivity(k)
                            objAct.Visible = False
                            objAct.DetailPanel.Visible = False
                            For l = 0 To UBound(objAct.arrayDataProduct)
                                objDat = objAct.arrayDataProduct(l)
                                objDat.Visible = False
                                objDat.DetailPanel.Visible = False
                            Next
                        Next
                    Else
                        ' Activities follow the same place, advance and detail pattern as the
                        ' levels above, and continue the same cursor.
                        For k = 0 To UBound(objObs.arrayActivity)
                            objAct = objObs.arrayActivity(k)
                            objAct.Location = New Point(SolX, SolY)
                            objAct.Visible = True
                            SolY = SolY + objAct.Height + 1
                            If objAct.isDetailed = True Then
                                objAct.DetailPanel.Location = New Point(SolX + 20, SolY - 1)
                                objAct.DetailPanel.Visible = True
                                SolY = SolY + objAct.DetailPanel.Height
                            Else
                                objAct.DetailPanel.Visible = False
                            End If

                            ' When an activity is collapsed, only its data products are hidden.
                            ' Rows already placed for this activity stay visible.
                            If objAct.isExpanded = False Then
                                For l = 0 To UBound(objAct.arrayDataProduct)
                                    objDat = objAct.arrayDataProduct(l)
                                    objDat.Visible = False
                                    objDat.DetailPanel.Visible = False
                                Next
                            Else
                                For l = 0 To UBound(objAct.arrayDataProduct)
                                    objDat = objAct.arrayDataProduct(l)
                                    ' Data products form the deepest level, so there is no
                                    ' expansion check below this. Only their own detail panels can
                                    ' add height.
                                    objDat.Location = New Point(SolX, SolY)
                                    objDat.Visible = True
                                    SolY = SolY + objDat.Height + 1
                                    If objDat.isDetailed = True Then
                                        objDat.DetailPanel.Location = New Point(SolX + 20, SolY - 1)
                                        objDat.DetailPanel.Visible = True
                                        SolY = SolY + objDat.DetailPanel.Height
                                    Else
                                        objDat.DetailPanel.Visible = False
                                    End If
                                Next
                            End If
                        Next
                    End If
                Next
            End If
        Next
    End Function

    ''' <summary>
    ''' Rebuilds a palette observation in the editor. It appends a new observation to the editor's
    ''' first sol, then re-adds each activity from the text of its labels. Data products are not
    ''' copied. It finishes by selecting the new observation and relaying the editor.
    ''' </summary>
    Public Function CopyObservation(ByVal selObs As MissionObs)
        Dim objEditor As Editor
        Dim objObs As EditorObs
        Dim objAct As EditorAct
        Dim objDat As EditorDat
        Dim k
        Dim selProduct As String
        Dim selInstrument As String
        Dim selPriority As Integer
        Dim selTargetType As String
        Dim selTarget As String

        ' The cast throws if the parent is not a MainWin. childEditor and its arraySol(0) must
        ' already exist, or the next line fails.
        objEditor = CType(MdiParent, MainWin).childEditor

        ' The name and owner are taken from the label text of the source observation rather than
        ' from stored fields.
        objEditor.arraySol(0).AddObservation(selObs.NameLabel.Text, selObs.OwnerLabel.Text)
        ' Takes the last element as the new observation. This relies on AddObservation appending
        ' to the end of the editor sol's array.
        objObs = objEditor.arraySol(0).arrayObservation(UBound(objEditor.arraySol(0).arrayObservation))

        ' An observation without activities is still copied, as an empty observation in the
        ' editor.
        If Not selObs.arrayActivity Is Nothing Then
            For k = 0 To UBound(selObs.arrayActivity)
                selProduct = selObs.arrayActivity(k).NameLabel.Text
                selInstrument = selObs.arrayActivity(k).InstrumentLabel.Text
                ' The label text is converted implicitly to Integer. Text that is not numeric
                ' throws InvalidCastException here and stops the copy halfway.
                selPriority = selObs.arrayActivity(k).PriorityLabel.Text
                selTarget = selObs.arrayActivity(k).TargetLabel.Text
                selTargetType = selObs.arrayActivity(k).TargetTypeLabel.Text
                objObs.AddActivity(selProduct, selInstrument, selPriority, selTarget, selTargetType)
            Next k
        End If
        ' Selecting the copy before redraw lets the editor's layout pass show it as selected.
        ' Every call relays the whole editor.
        objObs.setSelected()
        objEditor.redraw()
    End Function

    ''' <summary>
    ''' Each call opens a new Viewer as a sibling child of the same MDI parent. Existing viewers are
    ''' not reused.
    ''' </summary>
    Public Sub openViewer(ByVal sender As System.Object, ByVal e As System.EventArgs) Implements Palette.openViewer
        Dim newViewer As New Viewer
        newViewer.StartPosition = FormStartPosition.WindowsDefaultLocation
        newViewer.MdiParent = Me.MdiParent
        newViewer.Show()
    End Sub

    ''' <summary>
    ''' Opens a new ActivityProperties window on each call. It does not pass the current selection
    ''' to that window.
    ''' </summary>
    Public Sub openDetails(ByVal sender As System.Object, ByVal e As System.EventArgs) Implements Palette.openDetails
        Dim objDetails As New ActivityProperties
        objDetails.MdiParent = MdiParent
        objDetails.Show()
    End Sub

    ''' <summary>
    ''' The handler picks its branch by ToolTipText, so changing a button's tooltip silently
    ''' disconnects it.
    ''' </summary>
    Private Sub ToolBar3_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar3.ButtonClick
        Dim i, j
        Select Case e.Button.ToolTipText
            ' Repeats openDetails inline, so each click opens a new properties window.
            Case "Properties"
                Dim objDetails As New ActivityProperties
                objDetails.MdiParent = MdiParent
                objDetails.Show()
            Case "Copy to Editor"
                ' Scans every observation of every sol and copies each selected one in
                ' sol-then-observation order. Several selections make several editor observations,
                ' with one editor redraw for each.
                For i = 0 To UBound(arraySol)
                    ' Unlike redraw, this skips sols whose observation array is Nothing.
                    If Not arraySol(i).arrayObservation Is Nothing Then
                        For j = 0 To UBound(arraySol(i).arrayObservation)
                            If arraySol(i).arrayObservation(j).isSelected Then
                                Call CopyObservation(arraySol(i).arrayObservation(j))
                            End If
                        Next
                    End If
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Toggles the filter panel and gives its 50 pixels to Panelmain or takes them back. Hiding the
    ''' panel moves Panelmain to Y=15 and adds 50 to its height, and showing it moves Panelmain to
    ''' Y=65 and removes 50. Repeated toggles therefore keep the height balanced. The width is
    ''' always reset to 321.
    ''' </summary>
    Private Sub FilterArrow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FilterArrow.Click
        ' The old image is kept so it can be disposed after the new one is assigned.
        ' Image.FromFile holds the file and its resources until disposal.
        Dim oldImage As Image = FilterArrow.Image
        If FilterPanel.Visible = True Then
            ' The relative path resolves against the process's current directory, so the images
            ' folder must be reachable from it.
            FilterArrow.Image = System.Drawing.Image.FromFile("images/filter_arrow_0.gif")
            Panelmain.Location = New Point(0, 15)
            Panelmain.Size = New Size(321, Panelmain.Size.Height + 50)
            FilterPanel.Visible = False
        Else
            FilterArrow.Image = System.Drawing.Image.FromFile("images/filter_arrow_1.gif")
            Panelmain.Location = New Point(0, 65)
            Panelmain.Size = New Size(321, Panelmain.Size.Height - 50)
            FilterPanel.Visible = True
        End If
        If Not oldImage Is Nothing Then oldImage.Dispose()
    End Sub
End Class
