''' <summary>
''' Builds a three.js scene script from the shared model data (Blgdata, Pile, KST, y_max, y_min) and
''' opens a page meant to show it. Dsp_Web_MSK calls Save_MSK_JS, which writes one JavaScript
''' statement per line into a Shift-JIS file in a fixed order: script includes, renderer, scene,
''' camera and orbit controls, set_create_pile and set_create_HKY cylinders for each grid position,
''' strut cylinders from KST.PST, Set_Cube blocks, one Set_dos_area object, lights, and a render
''' loop. Every length is multiplied by 100 when written, and each pile axis is tilted by its Keisya
''' angle in degrees, written negated. Save_MSK_JS_2 writes a similar script for the *_2 helper
''' files with height on z instead of y, adds an axes helper, has no segmented piles or struts, and
''' returns 0 even when writing fails.
''' </summary>
Module MSK_Java

    ''' <summary>
    ''' Value-type 3D point with Single components; as a Structure, assigning it copies all three
    ''' fields.
    ''' </summary>
    Public Structure zahyo_3D_data
        Public X As Single ' 座標X
        Public Y As Single ' 座標Y
        Public Z As Single ' 座標Z
    End Structure


    ''' <summary>
    ''' Writes the scene script, then opens the viewer page. Both file names are relative, so both
    ''' resolve against the current working directory. The page is not opened when Save_MSK_JS
    ''' reports that writing failed.
    ''' </summary>
    Public Sub Dsp_Web_MSK()

        ' The only nonzero result is the -1 from Save_MSK_JS's Catch block, returned after the
        ' error message has already been shown.
        If Save_MSK_JS("pir_si.js") <> 0 Then Exit Sub

        Dim Web_File As String = "index.html"

        ' GetDesktopWindow supplies the owner window handle, the verb "open" lets the shell choose
        ' the program associated with .html files, and show command 5 is SW_SHOW. The value
        ' ShellExecute returns is ignored.
        ShellExecute(GetDesktopWindow(), "open", Web_File, vbNullString, vbNullString, 5)

    End Sub

    ''' <summary>
    ''' Writes the whole viewer script in one pass and returns 0, or -1 after a caught exception;
    ''' with no As clause the result is an Object, which Dsp_Web_MSK compares with 0. obj_kawari has
    ''' two roles: first a pile head height above Jobu_Dw in model units for the pile passes, later
    ''' a running x or z offset in scaled units for the blocks. The steps must stay in this order
    ''' because each writes a consecutive part of one JavaScript function.
    ''' </summary>
    Private Function Save_MSK_JS(ByVal SaveFileName As String)

        Dim i, j As Integer
        Dim Msg_Line As String
        Dim Kui_length1, Kui_length2, Kui_kak, Kui_r As Double ' 杭諸元（角度・寸法）
        Dim Tgt_r, Tgt_Atsu As Double

        ' The two strut end points in the vertical plane of one row: x1 is the row's T_Kui, y1 and
        ' y2 are heights, Y_2_D and X_2_D0 horizontal places along Y_Kui.
        Dim x1, y1, Y_2_D, X_2_D0 As Double
        Dim y2 As Double
        Dim Rs1 As Double
        Dim i_cpy_kui As Integer
        Dim hk As Double
        Dim hk_lttice_no As Integer
        Dim hyoko1, hyoko2 As Double
        Dim Hky_Hyoko(1) As Double
        Dim Hky_Ofs As Double
        ' i_pst selects one of the two ends of a strut entry; shift_pst and shift_pst1 hold the
        ' order in which the ends are visited.
        Dim i_pst, j_pst, shift_pst, shift_pst1 As Integer
        Dim J_kui As Integer

        Dim Dst_PstKui As Double
        Dim i_pak As Integer
        Dim y_Pak As Double

        ' Holds the two KobaiPos values passed to Set_dos_area.
        Dim myArray(1) As Double

        Dim obj_width As Double
        Dim obj_high As Double
        Dim obj_dist As Double
        Dim obj_x As Double
        Dim obj_y As Double
        Dim obj_z As Double

        ' Fixed margins, in scaled units, added around the footprint for Set_dos_area.
        Dim B_JD_H As Single
        Dim Fwall_L As Single

        Dim dos_front As Double
        Dim dos_back As Double

        Dim obj_kawari As Double
        Dim kui_head As Double

        Dim koi_L As Double

        ' Any exception ends the write, is shown to the user, and makes the function return -1; a
        ' partly written file can remain.
        Try

            'ファイルを上書き保存で開く（ファイルが無い場合は新規作成）
            Using sw1 As New System.IO.StreamWriter(SaveFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' init must wait for the load event so that the libraries inserted with
                ' document.write below have been fetched and run before any THREE call.
                Msg_Line = "window.addEventListener('load', init);"
                sw1.WriteLine(Msg_Line)

                ' A doubled quote in the VB literal is one quote and \" is the JavaScript escape,
                ' so the file gets document.write("<script src=\"three.min.js\"></script>");
                Msg_Line = "document.write(""<script src=\""three.min.js\""></script>"");"
                sw1.WriteLine(Msg_Line)

                Msg_Line = "document.write(""<script src=\""three.js\""></script>"");"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "document.write(""<script src=\""OrbitControls.js\""></script>"");"
                sw1.WriteLine(Msg_Line)

                ' The helper scripts written here must define set_create_pile, set_create_HKY,
                ' Set_Cube and Set_dos_area, which the generated init calls.
                Msg_Line = "document.write(""<script src=\""PolyCube_Geometry.js\""></script>"");"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "document.write(""<script src=\""PolyPlane4_Geometry.js\""></script>"");"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "document.write(""<script src=\""Pile_Geometry.js\""></script>"");"
                sw1.WriteLine(Msg_Line)

                Msg_Line = ""
                sw1.WriteLine(Msg_Line)

                ' Everything written from here to the last closing brace lies inside init,
                ' including the nested tick and onResize functions.
                Msg_Line = "function init() {"
                sw1.WriteLine(Msg_Line)
                Msg_Line = ""
                sw1.WriteLine(Msg_Line)
                Msg_Line = "// レンダラーを作成"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  const renderer = new THREE.WebGLRenderer({"
                sw1.WriteLine(Msg_Line)

                ' The page must contain an element with id myCanvas; the renderer draws into it.
                Msg_Line = "    canvas: document.querySelector('#myCanvas'),"

                sw1.WriteLine(Msg_Line)

                Msg_Line = "    antialias: true"
                sw1.WriteLine(Msg_Line)

                Msg_Line = "  });"
                sw1.WriteLine(Msg_Line)

                Msg_Line = "  renderer.setPixelRatio(window.devicePixelRatio);"
                sw1.WriteLine(Msg_Line)

                Msg_Line = "  renderer.setClearColor(0xffffff);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = ""
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  // シーンを作成"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  const scene = new THREE.Scene();"
                sw1.WriteLine(Msg_Line)
                Msg_Line = ""
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  // カメラを作成"
                sw1.WriteLine(Msg_Line)
                ' Aspect 1.0 is a placeholder that onResize replaces; near 1 and far 100000 are in
                ' scaled units, where one model unit is 100.
                Msg_Line = "  const camera = new THREE.PerspectiveCamera(45, 1.0, 1, 100000);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = ""
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  var controls = new THREE.OrbitControls(camera);"
                sw1.WriteLine(Msg_Line)
                ' Camera and target share x = -B_Length*100/2 and y = the midpoint of y_min and
                ' y_max times 100; the camera stands at z -10000 and looks along +z to the middle
                ' of B_Width. B_Length 20, y_min -15, y_max 5 and B_Width 10 give (-1000, -500,
                ' -10000) looking toward (-1000, -500, 500).
                Msg_Line = "  controls.object.position.set(" & ValToStr(Blgdata.Kihon.B_Length * 100 / 2 * -1, "##0.000", 11) & " ," & ValToStr((y_max + y_min) / 2 * 100, "##0.000", 11) & ", -10000);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  controls.target=new THREE.Vector3(" & ValToStr(Blgdata.Kihon.B_Length * 100 / 2 * -1, "##0.000", 11) & " ," & ValToStr((y_max + y_min) / 2 * 100, "##0.000", 11) & "," & ValToStr(Blgdata.Kihon.B_Width * 100 / 2, "##0.000", 11) & ");"
                sw1.WriteLine(Msg_Line)
                ' Damping only moves the view while controls.update runs every frame, which the
                ' generated tick does.
                Msg_Line = "  controls.enableDamping = true;"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  controls.dampingFactor = 0.2;"
                sw1.WriteLine(Msg_Line)
                Msg_Line = ""
                sw1.WriteLine(Msg_Line)

                ' obj_kawari is the pile head height above Jobu_Dw, in model units. It is nonzero
                ' only when KuiTob is 0; every branch with KuiTob not 0 leaves it at 0.0, which
                ' removes the slant corrections later in the pile loop.
                obj_kawari = 0.0

                If Blgdata.Kihon.S_Syurui = 1 Then

                    If Blgdata.KuiSun.KuiTob = 0 Then
                        ' With S_Syurui 1 the head sits halfway between Jobu_Up and Jobu_Dw:
                        ' Jobu_Up 3 and Jobu_Dw 1 give (3 + 1) / 2 - 1 = 1.0.
                        obj_kawari = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2
                        obj_kawari = obj_kawari - Blgdata.Kihon.Jobu_Dw
                    Else
                        obj_kawari = 0.0
                    End If

                ElseIf Blgdata.KuiSun.KuiTob = 0 Then

                    ' Otherwise the head comes from the Ukehari sizes: Jobu_Up minus HosoAtsu,
                    ' minus a(6), minus half of a(5) - a(0). Jobu_Up 5, HosoAtsu 0.1, a(6) 0.3,
                    ' a(5) 1.0 and a(0) 0.4 give 5 - 0.1 - 0.6 = 4.3, and with Jobu_Dw 3 the next
                    ' line leaves 1.3.
                    obj_kawari = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - (Blgdata.Jobuko.PC.Ukehari.a(6) + (Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(0)) / 2)
                    obj_kawari = obj_kawari - Blgdata.Kihon.Jobu_Dw

                Else
                    obj_kawari = 0.0
                End If

                ' kui_head repeats the same case split as an absolute elevation; in all four
                ' branches it equals Jobu_Dw + obj_kawari, so the two blocks must be changed
                ' together. It is read only where a sleeve's HHyk_SW is 2.
                If Blgdata.Kihon.S_Syurui = 1 Then

                    If Blgdata.KuiSun.KuiTob = 0 Then
                        kui_head = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2
                    Else
                        kui_head = Blgdata.Kihon.Jobu_Dw
                    End If

                ElseIf Blgdata.KuiSun.KuiTob = 0 Then

                    kui_head = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - (Blgdata.Jobuko.PC.Ukehari.a(6) + (Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(0)) / 2)

                Else
                    kui_head = Blgdata.Kihon.Jobu_Dw
                End If


                ' Visits every grid position, i along T_Kui and j along Y_Kui, both from 1; a zero
                ' count in either direction writes no piles and no sleeves. Each cylinder is
                ' placed at T_Kui(i), Jobu_Dw + obj_kawari and Y_Kui(j), all times 100.
                For i = 1 To Blgdata.Kihon.KuiCount(0)

                    For j = 1 To Blgdata.Kihon.KuiCount(1)


                        ' With sw_cpy_Kui(0) equal to 0 every row reuses one Pile entry at index
                        ' Nm_cpy_Kui(0) + 1, so Nm_cpy_Kui(0) = 2 makes all rows draw Pile(3).
                        ' Otherwise row i reads Pile(i), which then must exist for every i up to
                        ' KuiCount(0) with KuiCount(1) KRow items.
                        If Blgdata.sw_cpy_Kui(0) = 0 Then
                            i_cpy_kui = Blgdata.Nm_cpy_Kui(0) + 1
                        Else
                            i_cpy_kui = i
                        End If

                        ' Kui_length1 and Kui_length2 become the fifth and sixth set_create_pile
                        ' arguments of the single-cylinder case: the length measured from the head
                        ' at obj_kawari, and HenkaPos, shifted only when KuiUme is not 0.
                        Select Case Blgdata.KuiSun.KuiTob


                            Case 0

                                Select Case Blgdata.KuiSun.KuiUme
                                    Case 0
                                        ' The slant length of the head offset, obj_kawari /
                                        ' cos(Keisya) with Keisya in degrees, is subtracted:
                                        ' obj_kawari 1.3 and Keisya 10 give 1.3 / 0.9848 = 1.320,
                                        ' so a length of 25 becomes 23.680.
                                        Kui_length1 = Pile(i_cpy_kui).KRow(j).Kui.length - obj_kawari / Math.Cos(Pile(i_cpy_kui).KRow(j).Kui.Keisya * 3.14159265358979 / 180)
                                        Kui_length2 = Pile(i_cpy_kui).KRow(j).Kui.HenkaPos


                                    Case Else
                                        Kui_length1 = Pile(i_cpy_kui).KRow(j).Kui.length
                                        Kui_length2 = Pile(i_cpy_kui).KRow(j).Kui.HenkaPos

                                        ' A zero HenkaPos stays zero; any other value moves by the
                                        ' same slant offset, so the full length is kept while the
                                        ' position is counted from the raised head.
                                        If Kui_length2 <> 0 Then

                                            Kui_length2 = Kui_length2 + obj_kawari / Math.Cos(Pile(i_cpy_kui).KRow(j).Kui.Keisya * 3.14159265358979 / 180)

                                        End If


                                End Select


                            ' Because obj_kawari is 0.0 whenever KuiTob is not 0, this subtraction
                            ' removes nothing and Kui_length1 equals the stored length.
                            Case Else
                                Kui_length1 = Pile(i_cpy_kui).KRow(j).Kui.length - obj_kawari / Math.Cos(Pile(i_cpy_kui).KRow(j).Kui.Keisya * 3.14159265358979 / 180)
                                Kui_length2 = Pile(i_cpy_kui).KRow(j).Kui.HenkaPos


                        End Select

                        ' koi_L is the slant head offset on its own, recomputed per pile since
                        ' Keisya can differ; it is the fourth argument of every cylinder of this
                        ' pile and of its sleeve, and is 0 when obj_kawari is 0.
                        koi_L = obj_kawari / Math.Cos(Pile(i_cpy_kui).KRow(j).Kui.Keisya * 3.14159265358979 / 180)


                        ' Kuikei / 1000 / 2 is a radius in model units; the script receives a
                        ' diameter again, Kui_r * 100 * 2, so Kuikei 800 gives Kui_r 0.4 and a
                        ' written 80.000. Kui_r also feeds the sleeve radius below.
                        Kui_r = Pile(i_cpy_kui).KRow(j).Kui.Kuikei / 1000 / 2

                        ' The angle is written negated, in degrees. Later cosines take Kui_kak
                        ' directly, which gives the same value as Keisya because cosine is even.
                        Kui_kak = Pile(i_cpy_kui).KRow(j).Kui.Keisya * -1

                        ' With both Tgtsw and Tgt_N nonzero the pile is written as Tgt_N segments
                        ' bounded by the Tgt_Hyok elevations; otherwise one cylinder covers the
                        ' whole pile. VB And evaluates both operands.
                        If Pile(i_cpy_kui).KRow(j).Kui.Tgtsw <> 0 And Pile(i_cpy_kui).KRow(j).Kui.Tgt_N <> 0 Then

                            For i_pak = 0 To Pile(i_cpy_kui).KRow(j).Kui.Tgt_N - 1

                                ' y_Pak is the slant distance from Jobu_Dw down to where segment
                                ' i_pak starts; the segment ends where the next one starts, or at
                                ' Kui_length1 for the last. Jobu_Dw 2, no tilt and Tgt_Hyok (0,
                                ' -10) give segment 0 from 2 to 12 and segment 1 from 12 to
                                ' Kui_length1. Dst_PstKui and y_Pak take the fifth and sixth
                                ' argument slots here.
                                y_Pak = (Blgdata.Kihon.Jobu_Dw - Pile(i_cpy_kui).KRow(j).Kui.Tgt_Hyok(i_pak)) / Math.Cos(Pile(i_cpy_kui).KRow(j).Kui.Keisya * 3.14159265358979 / 180)

                                If i_pak = Pile(i_cpy_kui).KRow(j).Kui.Tgt_N - 1 Then

                                    Dst_PstKui = Kui_length1

                                Else

                                    Dst_PstKui = (Blgdata.Kihon.Jobu_Dw - Pile(i_cpy_kui).KRow(j).Kui.Tgt_Hyok(i_pak + 1)) / Math.Cos(Pile(i_cpy_kui).KRow(j).Kui.Keisya * 3.14159265358979 / 180)


                                End If


                                ' The first segment also writes the base cylinder, thickness
                                ' Atsusa(0), 0 in the third slot and codes kui(0) and kui(1),
                                ' spanning only that segment's range; its overlay follows with
                                ' diameter Tgt_Kuik, Tgt_Atsu / 10 in the third slot and second
                                ' code Tgt_Kuis.
                                If i_pak = 0 Then
                                    Msg_Line = "var Cylinder=set_create_pile(" & ValToStr(Kui_r * 100 * 2, "##0.000", 11) & "," & ValToStr(Pile(i_cpy_kui).KRow(j).Kui.Atsusa(0) / 10.0, "##0.000", 11) & "," & ValToStr(0.0, "##0.000", 11) & "," & ValToStr(koi_L * 100, "##0.000", 11) & "," & ValToStr(Dst_PstKui * 100, "##0.000", 11) & "," & ValToStr(y_Pak * 100, "##0.000", 11) & "," & ValToStr(Kui_kak, "##0.000", 11) & "," & ValToStr(Pile(i_cpy_kui).KRow(j).Kui.kui(0), "0", 11) & "," & ValToStr(Pile(i_cpy_kui).KRow(j).Kui.kui(1), "0", 11) & "," & ValToStr(Blgdata.Kihon.T_Kui(i) * 100, "##0.000", 11) & "," & ValToStr((Blgdata.Kihon.Jobu_Dw + obj_kawari) * 100, "##0.000", 11) & "," & ValToStr(Blgdata.Kihon.Y_Kui(j) * 100, "##0.000", 11) & ");"
                                    sw1.WriteLine(Msg_Line)
                                    Msg_Line = "scene.add(Cylinder);"
                                    sw1.WriteLine(Msg_Line)

                                    Tgt_r = Pile(i_cpy_kui).KRow(j).Kui.Tgt_Kuik(i_pak) / 1000 / 2
                                    Tgt_Atsu = Pile(i_cpy_kui).KRow(j).Kui.Tgt_Atsu(i_pak)

                                    Msg_Line = "var Cylinder=set_create_pile(" & ValToStr(Tgt_r * 100 * 2, "##0.000", 11) & "," & ValToStr(0.0, "##0.000", 11) & "," & ValToStr(Tgt_Atsu / 10.0, "##0.000", 11) & "," & ValToStr(koi_L * 100, "##0.000", 11) & "," & ValToStr(Dst_PstKui * 100, "##0.000", 11) & "," & ValToStr(y_Pak * 100, "##0.000", 11) & "," & ValToStr(Kui_kak, "##0.000", 11) & "," & ValToStr(Pile(i_cpy_kui).KRow(j).Kui.kui(0), "0", 11) & "," & ValToStr(Pile(i_cpy_kui).KRow(j).Kui.Tgt_Kuis(i_pak), "0", 11) & "," & ValToStr(Blgdata.Kihon.T_Kui(i) * 100, "##0.000", 11) & "," & ValToStr((Blgdata.Kihon.Jobu_Dw + obj_kawari) * 100, "##0.000", 11) & "," & ValToStr(Blgdata.Kihon.Y_Kui(j) * 100, "##0.000", 11) & ");"
                                    sw1.WriteLine(Msg_Line)
                                    Msg_Line = "scene.add(Cylinder);"
                                    sw1.WriteLine(Msg_Line)

                                Else
                                    ' Later segments write only their overlay, built the same way
                                    ' as the first segment's overlay.
                                    Tgt_r = Pile(i_cpy_kui).KRow(j).Kui.Tgt_Kuik(i_pak) / 1000 / 2
                                    Tgt_Atsu = Pile(i_cpy_kui).KRow(j).Kui.Tgt_Atsu(i_pak)

                                    Msg_Line = "var Cylinder=set_create_pile(" & ValToStr(Tgt_r * 100 * 2, "##0.000", 11) & "," & ValToStr(0.0, "##0.000", 11) & "," & ValToStr(Tgt_Atsu / 10.0, "##0.000", 11) & "," & ValToStr(koi_L * 100, "##0.000", 11) & "," & ValToStr(Dst_PstKui * 100, "##0.000", 11) & "," & ValToStr(y_Pak * 100, "##0.000", 11) & "," & ValToStr(Kui_kak, "##0.000", 11) & "," & ValToStr(Pile(i_cpy_kui).KRow(j).Kui.kui(0), "0", 11) & "," & ValToStr(Pile(i_cpy_kui).KRow(j).Kui.Tgt_Kuis(i_pak), "0", 11) & "," & ValToStr(Blgdata.Kihon.T_Kui(i) * 100, "##0.000", 11) & "," & ValToStr((Blgdata.Kihon.Jobu_Dw + obj_kawari) * 100, "##0.000", 11) & "," & ValToStr(Blgdata.Kihon.Y_Kui(j) * 100, "##0.000", 11) & ");"
                                    sw1.WriteLine(Msg_Line)
                                    Msg_Line = "scene.add(Cylinder);"
                                    sw1.WriteLine(Msg_Line)

                                End If

                            Next i_pak


                        Else

                            ' Single-cylinder case: both wall thicknesses Atsusa(0) and Atsusa(1)
                            ' divided by 10, both lengths and both type codes kui(0) and kui(1).
                            Msg_Line = "var Cylinder=set_create_pile(" & ValToStr(Kui_r * 100 * 2, "##0.000", 11) & "," & ValToStr(Pile(i_cpy_kui).KRow(j).Kui.Atsusa(0) / 10.0, "##0.000", 11) & "," & ValToStr(Pile(i_cpy_kui).KRow(j).Kui.Atsusa(1) / 10.0, "##0.000", 11) & "," & ValToStr(koi_L * 100, "##0.000", 11) & "," & ValToStr(Kui_length1 * 100, "##0.000", 11) & "," & ValToStr(Kui_length2 * 100, "##0.000", 11) & "," & ValToStr(Kui_kak, "##0.000", 11) & "," & ValToStr(Pile(i_cpy_kui).KRow(j).Kui.kui(0), "0", 11) & "," & ValToStr(Pile(i_cpy_kui).KRow(j).Kui.kui(1), "0", 11) & "," & ValToStr(Blgdata.Kihon.T_Kui(i) * 100, "##0.000", 11) & "," & ValToStr((Blgdata.Kihon.Jobu_Dw + obj_kawari) * 100, "##0.000", 11) & "," & ValToStr(Blgdata.Kihon.Y_Kui(j) * 100, "##0.000", 11) & ");"
                            sw1.WriteLine(Msg_Line)
                            Msg_Line = "scene.add(Cylinder);"
                            sw1.WriteLine(Msg_Line)


                        End If


                        ' The sleeve reads its Pile entry through sw_cpy_Kui(1) and Nm_cpy_Kui(1),
                        ' chosen apart from the pile's entry, while Kui_r, Kui_kak and koi_L still
                        ' come from the pile just written.
                        If Blgdata.sw_cpy_Kui(1) = 0 Then
                            i_cpy_kui = Blgdata.Nm_cpy_Kui(1) + 1
                        Else
                            i_cpy_kui = i
                        End If

                        ' hk_lttice_no is nonzero only when both this sleeve's sw_Hokyo and the
                        ' global KuiHky are nonzero; sw_Hokyo 2 with KuiHky 1 gives 2. When
                        ' sw_Hokyo is 0 the product is 0, so Rs1, hyoko1 and hyoko2 left from an
                        ' earlier position are never written.
                        hk_lttice_no = Pile(i_cpy_kui).KRow(j).Hky.sw_Hokyo * Blgdata.KuiSun.KuiHky

                        If Pile(i_cpy_kui).KRow(j).Hky.sw_Hokyo <> 0 Then

                            Hky_Hyoko(0) = Pile(i_cpy_kui).KRow(j).Hky.Hyoko(0)
                            Hky_Hyoko(1) = Pile(i_cpy_kui).KRow(j).Hky.Hyoko(1)
                            Hky_Ofs = 0.0

                            ' HHyk_SW picks the start elevation: 1 forces Jobu_Dw, 2 forces
                            ' kui_head, any other value keeps the stored Hyoko(0). Hky_Ofs is
                            ' always 0.0 here, and the end elevation always comes from Hyoko(1).
                            Select Case Pile(i_cpy_kui).KRow(j).Hky.HHyk_SW
                                Case 1
                                    Hky_Hyoko(0) = Blgdata.Kihon.Jobu_Dw + Hky_Ofs
                                Case 2
                                    Hky_Hyoko(0) = kui_head + Hky_Ofs
                            End Select

                            ' Both elevations become slant distances below Jobu_Dw along the pile
                            ' axis. Jobu_Dw 2, Hyoko (2, -3) and no tilt give 0 and 5, so the call
                            ' below writes a start of 0.000 and a length of 500.000.
                            hyoko1 = (Blgdata.Kihon.Jobu_Dw - Hky_Hyoko(0)) / Math.Cos(Kui_kak * 3.14159265358979 / 180)
                            hyoko2 = (Blgdata.Kihon.Jobu_Dw - Hky_Hyoko(1)) / Math.Cos(Kui_kak * 3.14159265358979 / 180)

                            ' Rs1 is the sleeve's outer radius in model units: sw_Hokyo 1 adds
                            ' Atsu_C / 1000 to the pile radius, other values with sw_Kei_S 0 add
                            ' Atsu_S / 1000, and with sw_Kei_S nonzero the sleeve uses its own
                            ' diameter KuiKei_S plus Atsu_S. Kui_r 0.4 and Atsu_C 12 give 0.412,
                            ' written as Rs1 * 200 = 82.400.
                            If Pile(i_cpy_kui).KRow(j).Hky.sw_Hokyo = 1 Then

                                Rs1 = Kui_r + Pile(i_cpy_kui).KRow(j).Hky.Atsu_C / 1000 '厚に配置

                            ElseIf Pile(i_cpy_kui).KRow(j).Hky.sw_Kei_S = 0 Then

                                Rs1 = Kui_r + Pile(i_cpy_kui).KRow(j).Hky.Atsu_S / 1000 '厚に配置

                            Else
                                Rs1 = (Pile(i_cpy_kui).KRow(j).Hky.KuiKei_S / 2.0 + Pile(i_cpy_kui).KRow(j).Hky.Atsu_S) / 1000
                            End If

                        End If

                        ' A sleeve is drawn only when enabled and when its radius differs from the
                        ' pile's, so a zero thickness draws nothing. sw_Hokyo 1 and 2 map to codes
                        ' 10 and 11 and set hk to the matching thickness / 10; any other nonzero
                        ' value keeps the product from above and the hk of an earlier sleeve.
                        If hk_lttice_no <> 0 And Rs1 <> Kui_r Then
                            If Pile(i_cpy_kui).KRow(j).Hky.sw_Hokyo = 1 Then

                                hk_lttice_no = 10
                                hk = Pile(i_cpy_kui).KRow(j).Hky.Atsu_C / 10.0

                            ElseIf Pile(i_cpy_kui).KRow(j).Hky.sw_Hokyo = 2 Then

                                hk_lttice_no = 11
                                hk = Pile(i_cpy_kui).KRow(j).Hky.Atsu_S / 10.0

                            End If

                            ' set_create_HKY gets the outer diameter, thickness, head offset,
                            ' start distance, length as end minus start, angle, type code and the
                            ' same head position as the pile.
                            Msg_Line = "var Cylinder=set_create_HKY(" & ValToStr(Rs1 * 200, "##0.000", 11) & "," & ValToStr(hk, "##0.000", 11) & "," & ValToStr(koi_L * 100, "##0.000", 11) & "," & ValToStr(hyoko1 * 100, "##0.000", 11) & "," & ValToStr((hyoko2 - hyoko1) * 100, "##0.000", 11) & "," & ValToStr(Kui_kak, "##0.000", 11) & "," & ValToStr(hk_lttice_no, "0", 11) & "," & ValToStr(Blgdata.Kihon.T_Kui(i) * 100, "##0.000", 11) & "," & ValToStr((Blgdata.Kihon.Jobu_Dw + obj_kawari) * 100, "##0.000", 11) & "," & ValToStr(Blgdata.Kihon.Y_Kui(j) * 100, "##0.000", 11) & ");"
                            sw1.WriteLine(Msg_Line)

                            Msg_Line = "scene.add(Cylinder);"
                            sw1.WriteLine(Msg_Line)

                        End If

                    Next j


                Next i


                ' Second pass over the rows: struts between two piles of a row from KST.PST(1),
                ' plus rings at both ends. The same strut list is repeated for every row i, placed
                ' at that row's T_Kui(i), and reuses the pile entry chosen by sw_cpy_Kui(0).
                For i = 1 To Blgdata.Kihon.KuiCount(0)


                    If Blgdata.sw_cpy_Kui(0) = 0 Then
                        i_cpy_kui = Blgdata.Nm_cpy_Kui(0) + 1
                    Else
                        i_cpy_kui = i
                    End If

                    j_pst = 1

                    ' KuiHky must be nonzero, and Length >= 2 makes index 1 exist in the
                    ' zero-based PST array; otherwise no struts are written. Only entry 1 is ever
                    ' read.
                    If Blgdata.KuiSun.KuiHky <> 0 And KST.PST.Length >= 2 Then


                        If KST.PST(j_pst).Num <> 0 Then

                            For j = 1 To KST.PST(j_pst).Num

                                ' shift_pst points at the end with the smaller pile number and
                                ' shift_pst1 at the other, so each strut starts at the
                                ' lower-numbered pile; equal numbers take end 1 first. Kui_Nb
                                ' counts from 0, hence the + 1 below.
                                If KST.PST(j_pst).Stt(j).Kui_Nb(0) < KST.PST(j_pst).Stt(j).Kui_Nb(1) Then

                                    shift_pst = 0
                                    shift_pst1 = 1
                                Else
                                    shift_pst = 1
                                    shift_pst1 = 0

                                End If


                                i_pst = shift_pst
                                J_kui = KST.PST(j_pst).Stt(j).Kui_Nb(i_pst) + 1

                                ' The end point lies koi_L + Dst_PstKui along the tilted axis from
                                ' the head. Its height y1 reduces exactly to P_Hyko, since both
                                ' terms were divided by cos(Keisya) and are multiplied back; its
                                ' horizontal place is Y_Kui shifted by (obj_kawari + Jobu_Dw -
                                ' P_Hyko) * tan(Keisya). No tilt, obj_kawari 1, Jobu_Dw 2 and
                                ' P_Hyko -3 give koi_L 1, Dst_PstKui 5 and y1 = 3 - 6 = -3.
                                koi_L = obj_kawari / Math.Cos(Pile(i_cpy_kui).KRow(J_kui).Kui.Keisya * 3.14159265358979 / 180)

                                Dst_PstKui = (Blgdata.Kihon.Jobu_Dw - KST.PST(j_pst).Stt(j).P_Hyko(i_pst)) / Math.Cos(Pile(i_cpy_kui).KRow(J_kui).Kui.Keisya * 3.14159265358979 / 180)

                                x1 = Blgdata.Kihon.T_Kui(i)
                                y1 = Blgdata.Kihon.Jobu_Dw + obj_kawari - (koi_L + Dst_PstKui) * Math.Cos(Pile(i_cpy_kui).KRow(J_kui).Kui.Keisya * 3.14159265358979 / 180)
                                Y_2_D = Blgdata.Kihon.Y_Kui(J_kui) + (koi_L + Dst_PstKui) * Math.Sin(Pile(i_cpy_kui).KRow(J_kui).Kui.Keisya * 3.14159265358979 / 180)

                                i_pst = shift_pst1


                                ' Same construction for the other end, giving y2 and X_2_D0 from
                                ' that end's pile and P_Hyko.
                                J_kui = KST.PST(j_pst).Stt(j).Kui_Nb(i_pst) + 1

                                koi_L = obj_kawari / Math.Cos(Pile(i_cpy_kui).KRow(J_kui).Kui.Keisya * 3.14159265358979 / 180)

                                Dst_PstKui = (Blgdata.Kihon.Jobu_Dw - KST.PST(j_pst).Stt(j).P_Hyko(i_pst)) / Math.Cos(Pile(i_cpy_kui).KRow(J_kui).Kui.Keisya * 3.14159265358979 / 180)

                                y2 = Blgdata.Kihon.Jobu_Dw + obj_kawari - (koi_L + Dst_PstKui) * Math.Cos(Pile(i_cpy_kui).KRow(J_kui).Kui.Keisya * 3.14159265358979 / 180)
                                X_2_D0 = Blgdata.Kihon.Y_Kui(J_kui) + (koi_L + Dst_PstKui) * Math.Sin(Pile(i_cpy_kui).KRow(J_kui).Kui.Keisya * 3.14159265358979 / 180)

                                ' Dst_PstKui is reused as the strut length, the distance between
                                ' the two ends in the height and horizontal plane: ends at (-3, 0)
                                ' and (-3, 4) give 4.
                                Dst_PstKui = Math.Sqrt(Math.Pow(y1 - y2, 2) + Math.Pow(Y_2_D - X_2_D0, 2))

                                ' The strut's section comes from its Stt entry: Kei / 2000 is the
                                ' radius, Atsu / 10 is written in both thickness slots, and Kzi in
                                ' both type-code slots.
                                Kui_r = KST.PST(j_pst).Stt(j).Kei / 2000
                                hk_lttice_no = KST.PST(j_pst).Stt(j).Kzi
                                hk = KST.PST(j_pst).Stt(j).Atsu / 10.0

                                koi_L = 0.0
                                Kui_length1 = Dst_PstKui
                                Kui_length2 = 0.0
                                ' The angle depends only on the height change: a level strut gives
                                ' -acos(0) = -90, one dropping by its whole length gives 0, like
                                ' an untilted pile. The side it leans to follows from the end
                                ' ordering above. Coincident ends make 0 / 0, a NaN that Double
                                ' arithmetic produces without throwing.
                                Kui_kak = -Math.Acos(-(y2 - y1) / Dst_PstKui) * 180 / 3.14159265358979


                                ' Written as a set_create_pile cylinder with head offset 0 and
                                ' second length 0, placed at the first end (x1, y1, Y_2_D) rather
                                ' than at a pile head.
                                Msg_Line = "var Cylinder=set_create_pile(" & ValToStr(Kui_r * 100 * 2, "##0.000", 11) & "," & ValToStr(hk, "##0.000", 11) & "," & ValToStr(hk, "##0.000", 11) & "," & ValToStr(koi_L * 100, "##0.000", 11) & "," & ValToStr(Kui_length1 * 100, "##0.000", 11) & "," & ValToStr(Kui_length2 * 100, "##0.000", 11) & "," & ValToStr(Kui_kak, "##0.000", 11) & "," & ValToStr(hk_lttice_no, "0", 11) & "," & ValToStr(hk_lttice_no, "0", 11) & "," & ValToStr(x1 * 100, "##0.000", 11) & "," & ValToStr(y1 * 100, "##0.000", 11) & "," & ValToStr(Y_2_D * 100, "##0.000", 11) & ");"
                                sw1.WriteLine(Msg_Line)

                                Msg_Line = "scene.add(Cylinder);"
                                sw1.WriteLine(Msg_Line)

                                '補強全てのはり
                                For i_pak = 0 To 1

                                    ' For each strut end, a ring on that end's pile described by
                                    ' Sykn(i_pak). Kui_kak is reset to that pile's own angle,
                                    ' replacing the strut angle, so the ring follows the pile
                                    ' axis.
                                    J_kui = KST.PST(j_pst).Stt(j).Kui_Nb(i_pak) + 1

                                    Kui_kak = Pile(i_cpy_kui).KRow(J_kui).Kui.Keisya * -1

                                    koi_L = obj_kawari / Math.Cos(Pile(i_cpy_kui).KRow(J_kui).Kui.Keisya * 3.14159265358979 / 180)

                                    hk_lttice_no = KST.PST(j_pst).Stt(j).Sykn(i_pak).FLG

                                    If hk_lttice_no <> 0 Then

                                        hyoko1 = (Blgdata.Kihon.Jobu_Dw - KST.PST(j_pst).Stt(j).Sykn(i_pak).P_Hyko(0)) / Math.Cos(Kui_kak * 3.14159265358979 / 180)
                                        hyoko2 = (Blgdata.Kihon.Jobu_Dw - KST.PST(j_pst).Stt(j).Sykn(i_pak).P_Hyko(1)) / Math.Cos(Kui_kak * 3.14159265358979 / 180)
                                        Rs1 = KST.PST(j_pst).Stt(j).Sykn(i_pak).Kei / 2000

                                    End If
                                    ' FLG enables the ring and Rs1 is set only under it; the And
                                    ' with hk_lttice_no keeps an Rs1 left from another ring from
                                    ' being written, and Kei 0 also skips the ring. Drawn rings
                                    ' always get code 11.
                                    If hk_lttice_no <> 0 And Rs1 <> 0.0 Then

                                        hk_lttice_no = 11

                                        hk = KST.PST(j_pst).Stt(j).Sykn(i_pak).Atsu / 10.0

                                        ' Placed at the head of that end's pile, Y_Kui(J_kui) in
                                        ' row i, with start and length from the ring's two P_Hyko
                                        ' elevations.
                                        Msg_Line = "var Cylinder=set_create_HKY(" & ValToStr(Rs1 * 200, "##0.000", 11) & "," & ValToStr(hk, "##0.000", 11) & "," & ValToStr(koi_L * 100, "##0.000", 11) & "," & ValToStr(hyoko1 * 100, "##0.000", 11) & "," & ValToStr((hyoko2 - hyoko1) * 100, "##0.000", 11) & "," & ValToStr(Kui_kak, "##0.000", 11) & "," & ValToStr(hk_lttice_no, "0", 11) & "," & ValToStr(Blgdata.Kihon.T_Kui(i) * 100, "##0.000", 11) & "," & ValToStr((Blgdata.Kihon.Jobu_Dw + obj_kawari) * 100, "##0.000", 11) & "," & ValToStr(Blgdata.Kihon.Y_Kui(J_kui) * 100, "##0.000", 11) & ");"
                                        sw1.WriteLine(Msg_Line)

                                        Msg_Line = "scene.add(Cylinder);"
                                        sw1.WriteLine(Msg_Line)

                                    End If

                                Next i_pak

                            Next j


                        End If
                    End If


                Next i
                'caisson以外の防護工を作成

                If Blgdata.Kihon.S_Syurui = 0 Then

                    ' From here obj_kawari is a running x or z offset in scaled units (already
                    ' times 100), grown by each Horo span, no longer the pile head height.
                    obj_kawari = 0.0
                    ' Each Ukehari item i writes two stacked Set_Cube blocks, the lower a(5) tall
                    ' and the upper a(6) tall, and, while i <= HNum, a Horo slab. Item 1 uses the
                    ' e(0) and d(0) end sizes when tsw(0) is set, item Np uses e(1) and d(1) when
                    ' tsw(1) is set, and every other item is symmetric; with Np 1 and both flags
                    ' set the first branch wins.
                    For i = 1 To Blgdata.Jobuko.PC.Ukehari.Np
                        If i = 1 And Blgdata.Jobuko.PC.Ukehari.tsw(0) <> 0 Then

                            ' Set_Cube receives the length along x, the vertical size, the length
                            ' along z, then x, y, z. UkehariPos 0 runs each block along x across
                            ' the full B_Width; any other value runs it along z across the full
                            ' B_Length.
                            obj_width = Blgdata.Jobuko.PC.Ukehari.a(5) * 100

                            If Blgdata.Kihon.UkehariPos = 0 Then

                                ' Dn(1).a 0.5, b 2 and e(0) 0.3 give a length of 280 and x =
                                ' obj_kawari - 140 + 10; the end block is shifted by half of a - e
                                ' away from centring on obj_kawari.
                                obj_high = (Blgdata.Jobuko.PC.Ukehari.Dn(i).a + Blgdata.Jobuko.PC.Ukehari.Dn(i).b + Blgdata.Jobuko.PC.Ukehari.e(0)) * 100
                                obj_dist = Blgdata.Kihon.B_Width * 100
                                obj_x = obj_kawari - obj_high / 2 + (Blgdata.Jobuko.PC.Ukehari.Dn(i).a - Blgdata.Jobuko.PC.Ukehari.e(0)) * 100 / 2
                                ' The lower block's y is a(5) below the upper block's y, which is
                                ' a(6) below Jobu_Up - HosoAtsu.
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = 0.0

                            Else

                                obj_high = Blgdata.Kihon.B_Length * 100
                                obj_dist = (Blgdata.Jobuko.PC.Ukehari.Dn(i).a + Blgdata.Jobuko.PC.Ukehari.Dn(i).b + Blgdata.Jobuko.PC.Ukehari.e(0)) * 100
                                obj_x = 0.0
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = obj_kawari - obj_dist / 2 + (Blgdata.Jobuko.PC.Ukehari.Dn(i).a - Blgdata.Jobuko.PC.Ukehari.e(0)) * 100 / 2

                            End If

                            Msg_Line = "var jobuko=Set_Cube(" & ValToStr(obj_high, "##0.000", 11) & "," & ValToStr(obj_width, "##0.000", 11) & "," & ValToStr(obj_dist, "##0.000", 11) & "," & ValToStr(obj_x, "##0.000", 11) & "," & ValToStr(obj_y, "##0.000", 11) & "," & ValToStr(obj_z, "##0.000", 11) & "," & ValToStr(0, "##0", 11) & ");"
                            sw1.WriteLine(Msg_Line)
                            Msg_Line = "scene.add(jobuko);"
                            sw1.WriteLine(Msg_Line)

                            obj_width = Blgdata.Jobuko.PC.Ukehari.a(6) * 100

                            If Blgdata.Kihon.UkehariPos = 0 Then

                                ' The upper block spans b plus the end extension d(0) and is
                                ' shifted by half of d(0) toward that end.
                                obj_high = Blgdata.Jobuko.PC.Ukehari.Dn(i).b * 100 + Blgdata.Jobuko.PC.Ukehari.d(0) * 100
                                obj_dist = Blgdata.Kihon.B_Width * 100
                                obj_x = obj_kawari - obj_high / 2 - Blgdata.Jobuko.PC.Ukehari.d(0) * 100 / 2
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = 0.0

                            Else

                                obj_high = Blgdata.Kihon.B_Length * 100
                                obj_dist = Blgdata.Jobuko.PC.Ukehari.Dn(i).b * 100 + Blgdata.Jobuko.PC.Ukehari.d(0) * 100
                                obj_x = 0.0
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = obj_kawari - obj_dist / 2 - Blgdata.Jobuko.PC.Ukehari.d(0) * 100 / 2

                            End If

                            Msg_Line = "var jobuko=Set_Cube(" & ValToStr(obj_high, "##0.000", 11) & "," & ValToStr(obj_width, "##0.000", 11) & "," & ValToStr(obj_dist, "##0.000", 11) & "," & ValToStr(obj_x, "##0.000", 11) & "," & ValToStr(obj_y, "##0.000", 11) & "," & ValToStr(obj_z, "##0.000", 11) & "," & ValToStr(0, "##0", 11) & ");"
                            sw1.WriteLine(Msg_Line)
                            Msg_Line = "scene.add(jobuko);"
                            sw1.WriteLine(Msg_Line)


                        ElseIf i = Blgdata.Jobuko.PC.Ukehari.Np And Blgdata.Jobuko.PC.Ukehari.tsw(1) <> 0 Then


                            ' Mirror of the first-item case for the last item, using e(1) and d(1)
                            ' with the shifts in the opposite direction.
                            obj_width = Blgdata.Jobuko.PC.Ukehari.a(5) * 100

                            If Blgdata.Kihon.UkehariPos = 0 Then

                                obj_high = (Blgdata.Jobuko.PC.Ukehari.Dn(i).a + Blgdata.Jobuko.PC.Ukehari.Dn(i).b + Blgdata.Jobuko.PC.Ukehari.e(1)) * 100
                                obj_dist = Blgdata.Kihon.B_Width * 100
                                obj_x = obj_kawari - obj_high / 2 - (Blgdata.Jobuko.PC.Ukehari.Dn(i).a - Blgdata.Jobuko.PC.Ukehari.e(1)) * 100 / 2
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = 0.0

                            Else

                                obj_high = Blgdata.Kihon.B_Length * 100
                                obj_dist = (Blgdata.Jobuko.PC.Ukehari.Dn(i).a + Blgdata.Jobuko.PC.Ukehari.Dn(i).b + Blgdata.Jobuko.PC.Ukehari.e(1)) * 100
                                obj_x = 0.0
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = obj_kawari - obj_dist / 2 - (Blgdata.Jobuko.PC.Ukehari.Dn(i).a - Blgdata.Jobuko.PC.Ukehari.e(1)) * 100 / 2

                            End If

                            Msg_Line = "var jobuko=Set_Cube(" & ValToStr(obj_high, "##0.000", 11) & "," & ValToStr(obj_width, "##0.000", 11) & "," & ValToStr(obj_dist, "##0.000", 11) & "," & ValToStr(obj_x, "##0.000", 11) & "," & ValToStr(obj_y, "##0.000", 11) & "," & ValToStr(obj_z, "##0.000", 11) & "," & ValToStr(0, "##0", 11) & ");"
                            sw1.WriteLine(Msg_Line)
                            Msg_Line = "scene.add(jobuko);"
                            sw1.WriteLine(Msg_Line)


                            obj_width = Blgdata.Jobuko.PC.Ukehari.a(6) * 100

                            If Blgdata.Kihon.UkehariPos = 0 Then

                                obj_high = Blgdata.Jobuko.PC.Ukehari.Dn(i).b * 100 + Blgdata.Jobuko.PC.Ukehari.d(1) * 100
                                obj_dist = Blgdata.Kihon.B_Width * 100
                                obj_x = obj_kawari - obj_high / 2 + Blgdata.Jobuko.PC.Ukehari.d(1) * 100 / 2
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = 0.0

                            Else

                                obj_high = Blgdata.Kihon.B_Length * 100
                                obj_dist = Blgdata.Jobuko.PC.Ukehari.Dn(i).b * 100 + Blgdata.Jobuko.PC.Ukehari.d(1) * 100
                                obj_x = 0.0
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = obj_kawari - obj_dist / 2 + Blgdata.Jobuko.PC.Ukehari.d(1) * 100 / 2

                            End If

                            Msg_Line = "var jobuko=Set_Cube(" & ValToStr(obj_high, "##0.000", 11) & "," & ValToStr(obj_width, "##0.000", 11) & "," & ValToStr(obj_dist, "##0.000", 11) & "," & ValToStr(obj_x, "##0.000", 11) & "," & ValToStr(obj_y, "##0.000", 11) & "," & ValToStr(obj_z, "##0.000", 11) & "," & ValToStr(0, "##0", 11) & ");"
                            sw1.WriteLine(Msg_Line)
                            Msg_Line = "scene.add(jobuko);"
                            sw1.WriteLine(Msg_Line)

                        Else

                            obj_width = Blgdata.Jobuko.PC.Ukehari.a(5) * 100

                            If Blgdata.Kihon.UkehariPos = 0 Then

                                ' Interior items are centred on obj_kawari: a 0.5 and b 2 give a
                                ' lower block 300 long at x = obj_kawari - 150, and an upper block
                                ' b long.
                                obj_high = (2 * Blgdata.Jobuko.PC.Ukehari.Dn(i).a + Blgdata.Jobuko.PC.Ukehari.Dn(i).b) * 100
                                obj_dist = Blgdata.Kihon.B_Width * 100
                                obj_x = obj_kawari - obj_high / 2
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = 0.0

                            Else

                                obj_high = Blgdata.Kihon.B_Length * 100
                                obj_dist = (2 * Blgdata.Jobuko.PC.Ukehari.Dn(i).a + Blgdata.Jobuko.PC.Ukehari.Dn(i).b) * 100
                                obj_x = 0.0
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = obj_kawari - obj_dist / 2

                            End If

                            Msg_Line = "var jobuko=Set_Cube(" & ValToStr(obj_high, "##0.000", 11) & "," & ValToStr(obj_width, "##0.000", 11) & "," & ValToStr(obj_dist, "##0.000", 11) & "," & ValToStr(obj_x, "##0.000", 11) & "," & ValToStr(obj_y, "##0.000", 11) & "," & ValToStr(obj_z, "##0.000", 11) & "," & ValToStr(0, "##0", 11) & ");"
                            sw1.WriteLine(Msg_Line)
                            Msg_Line = "scene.add(jobuko);"
                            sw1.WriteLine(Msg_Line)

                            obj_width = Blgdata.Jobuko.PC.Ukehari.a(6) * 100

                            If Blgdata.Kihon.UkehariPos = 0 Then

                                obj_high = Blgdata.Jobuko.PC.Ukehari.Dn(i).b * 100
                                obj_dist = Blgdata.Kihon.B_Width * 100
                                obj_x = obj_kawari - obj_high / 2
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = 0.0

                            Else

                                obj_high = Blgdata.Kihon.B_Length * 100
                                obj_dist = Blgdata.Jobuko.PC.Ukehari.Dn(i).b * 100
                                obj_x = 0.0
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = obj_kawari - obj_dist / 2

                            End If

                            Msg_Line = "var jobuko=Set_Cube(" & ValToStr(obj_high, "##0.000", 11) & "," & ValToStr(obj_width, "##0.000", 11) & "," & ValToStr(obj_dist, "##0.000", 11) & "," & ValToStr(obj_x, "##0.000", 11) & "," & ValToStr(obj_y, "##0.000", 11) & "," & ValToStr(obj_z, "##0.000", 11) & "," & ValToStr(0, "##0", 11) & ");"
                            sw1.WriteLine(Msg_Line)
                            Msg_Line = "scene.add(jobuko);"
                            sw1.WriteLine(Msg_Line)

                        End If

                        ' Horo slab for span i, flagged 1 in the last Set_Cube argument where the
                        ' blocks pass 0. Its thickness PC(7) / 10 always comes from the entry
                        ' HoroNum, not from i.
                        If i <= Blgdata.HNum Then

                            If Blgdata.Kihon.UkehariPos = 0 Then

                                obj_high = Blgdata.Horo(i).GL * 100
                                obj_width = Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(7) / 10
                                obj_dist = Blgdata.Kihon.B_Width * 100
                                ' The slab is centred at obj_kawari + SL * 100 / 2. SL (10, 12)
                                ' and GL (9.8, 11.8) give x = 0 + 500 - 490 = 10 for span 1, then
                                ' obj_kawari becomes 1000 and span 2 gives 1000 + 600 - 590 =
                                ' 1010. Blocks of item i are thus centred where the spans before i
                                ' end.
                                obj_x = obj_kawari + Blgdata.Horo(i).SL * 100 / 2 - obj_high / 2
                                obj_y = Blgdata.Kihon.Jobu_Dw * 100 + Blgdata.Jobuko.PC.Ukehari.a(5) * 100 + Blgdata.Jobuko.PC.Ukehari.a(6) * 100 - obj_width
                                ' This assignment replaces the one above, so the slab's y is its
                                ' own thickness below Jobu_Up - HosoAtsu.
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu) * 100 - obj_width
                                obj_z = 0.0

                            Else

                                obj_high = Blgdata.Kihon.B_Length * 100
                                obj_width = Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(7) / 10
                                obj_dist = Blgdata.Horo(i).GL * 100
                                obj_x = 0.0
                                obj_y = Blgdata.Kihon.Jobu_Dw * 100 + Blgdata.Jobuko.PC.Ukehari.a(5) * 100 + Blgdata.Jobuko.PC.Ukehari.a(6) * 100 - obj_width
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu) * 100 - obj_width
                                obj_z = obj_kawari + Blgdata.Horo(i).SL * 100 / 2 - obj_dist / 2

                            End If

                            Msg_Line = "var jobuko=Set_Cube(" & ValToStr(obj_high, "##0.000", 11) & "," & ValToStr(obj_width, "##0.000", 11) & "," & ValToStr(obj_dist, "##0.000", 11) & "," & ValToStr(obj_x, "##0.000", 11) & "," & ValToStr(obj_y, "##0.000", 11) & "," & ValToStr(obj_z, "##0.000", 11) & "," & ValToStr(1, "##0", 11) & ");"
                            sw1.WriteLine(Msg_Line)
                            Msg_Line = "scene.add(jobuko);"
                            sw1.WriteLine(Msg_Line)

                            ' Only spans up to HNum advance obj_kawari; items past HNum reuse the
                            ' last offset.
                            obj_kawari = obj_kawari + Blgdata.Horo(i).SL * 100


                        End If


                    Next i

                Else


                    ' With S_Syurui not 0 a single block fills B_Length by B_Width between Jobu_Dw
                    ' and Jobu_Up, starting at x 0 and z 0.
                    obj_high = Blgdata.Kihon.B_Length * 100
                    obj_width = (Blgdata.Kihon.Jobu_Up - Blgdata.Kihon.Jobu_Dw) * 100
                    obj_dist = Blgdata.Kihon.B_Width * 100
                    obj_x = 0
                    obj_y = Blgdata.Kihon.Jobu_Dw * 100
                    obj_z = 0.0

                    Msg_Line = "var jobuko=Set_Cube(" & ValToStr(obj_high, "##0.000", 11) & "," & ValToStr(obj_width, "##0.000", 11) & "," & ValToStr(obj_dist, "##0.000", 11) & "," & ValToStr(obj_x, "##0.000", 11) & "," & ValToStr(obj_y, "##0.000", 11) & "," & ValToStr(obj_z, "##0.000", 11) & "," & ValToStr(0, "##0", 11) & ");"
                    sw1.WriteLine(Msg_Line)
                    Msg_Line = "scene.add(jobuko);"
                    sw1.WriteLine(Msg_Line)

                End If


                '水路推定・構造物幅定義

                dos_front = Blgdata.Kihon.F_Suishin

                dos_back = Blgdata.Kihon.B_Suishin

                ' The two KobaiPos values, then F_Suishin and B_Suishin, become Set_dos_area
                ' arguments 4 to 7, each times 100.
                myArray(0) = Blgdata.Kihon.KobaiPos(0)
                myArray(1) = Blgdata.Kihon.KobaiPos(1)

                obj_x = -200
                obj_y = y_min * 100
                obj_z = -200


                ' Fwall_L is added at both ends of the length and also written as the negative
                ' start, while B_JD_H is added once to the width: B_Length 20 and B_Width 10 give
                ' 2400 and 1200, with -200 as the offsets.
                Fwall_L = 200
                B_JD_H = 200

                Msg_Line = "var dos=Set_dos_area(" & ValToStr(Blgdata.Kihon.B_Width * 100 + B_JD_H, "##0.000", 11) & "," & ValToStr(0.0 - Fwall_L, "##0.000", 11) & "," & ValToStr(y_min * 100, "##0.000", 11) & "," & ValToStr(myArray(0) * 100, "##0.000", 11) & "," & ValToStr(myArray(1) * 100, "##0.000", 11) & "," & ValToStr(dos_front * 100, "##0.000", 11) & "," & ValToStr(dos_back * 100, "##0.000", 11) & "," & ValToStr(Blgdata.Kihon.B_Length * 100 + Fwall_L * 2, "##0.000", 11) & "," & ValToStr(-Fwall_L, "##0.000", 11) & ");"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "scene.add(dos);"
                sw1.WriteLine(Msg_Line)

                Msg_Line = ""
                sw1.WriteLine(Msg_Line)
                Msg_Line = "// 環境光源"
                sw1.WriteLine(Msg_Line)
                ' Three lights at intensity 0.5 each: one ambient, one directional from (100, 0,
                ' -100), and one directional past the far corner of the footprint.
                Msg_Line = "const light1 = new THREE.AmbientLight(0xFFFFFF);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "light1.intensity = 0.5; // 光の強さ"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "light1.position.set(" & ValToStr(100, "##0.000", 11) & " ," & ValToStr(0, "##0.000", 11) & "," & ValToStr(-100, "##0.000", 11) & ");"
                sw1.WriteLine(Msg_Line)

                Msg_Line = "// シーンに追加"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "scene.add(light1);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "// 平行光源"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "const light2 = new THREE.DirectionalLight(0xFFFFFF);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "light2.intensity = 0.5; // 光の強さ"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "light2.position.set(" & ValToStr(100, "##0.000", 11) & " ," & ValToStr(0, "##0.000", 11) & "," & ValToStr(-100, "##0.000", 11) & ");"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "// シーンに追加"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "scene.add(light2);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "// 平行光源"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "const light3 = new THREE.DirectionalLight(0xFFFFFF);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "light3.intensity = 0.5; // 光の強さ"
                sw1.WriteLine(Msg_Line)
                ' B_Length 20 and B_Width 10 place this light at (-2100, 0, 1100).
                Msg_Line = "light3.position.set(" & ValToStr(-Blgdata.Kihon.B_Length * 100 - 100, "##0.000", 11) & " ," & ValToStr(0, "##0.000", 11) & "," & ValToStr(Blgdata.Kihon.B_Width * 100 + 100, "##0.000", 11) & ");"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "// シーンに追加"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "scene.add(light3);"
                sw1.WriteLine(Msg_Line)
                ' tick and onResize are called before they are declared; JavaScript hoists
                ' function declarations within init, so the calls work. tick renders once and
                ' schedules itself with requestAnimationFrame, calling controls.update each frame.
                Msg_Line = "tick();// 初回実行"
                sw1.WriteLine(Msg_Line)
                Msg_Line = ""
                sw1.WriteLine(Msg_Line)
                Msg_Line = "function tick() {"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "controls.update();"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "// レンダリング"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "renderer.render(scene, camera);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "requestAnimationFrame(tick);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  }"
                sw1.WriteLine(Msg_Line)
                Msg_Line = ""
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  // 初期化のために実行"
                sw1.WriteLine(Msg_Line)
                ' onResize sizes the renderer to the window and replaces the camera's placeholder
                ' aspect 1.0; the resize listener repeats it whenever the window changes.
                Msg_Line = "  onResize();"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  // リサイズイベント発生時に実行"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  window.addEventListener('resize', onResize);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = ""
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  function onResize() {"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "    // サイズを取得"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "    const width = window.innerWidth;"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "    const height = window.innerHeight;"
                sw1.WriteLine(Msg_Line)
                Msg_Line = ""
                sw1.WriteLine(Msg_Line)
                Msg_Line = "    // レンダラーのサイズを調整する"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "    renderer.setPixelRatio(window.devicePixelRatio);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "    renderer.setSize(width, height);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = ""
                sw1.WriteLine(Msg_Line)
                Msg_Line = "    // カメラのアスペクト比を正す"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "    camera.aspect = width / height;"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "    camera.updateProjectionMatrix();"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  }"
                sw1.WriteLine(Msg_Line)

                ' Closes init, so the renderer, scene, tick, onResize and all scene objects are
                ' local to it.
                Msg_Line = "}"
                sw1.WriteLine(Msg_Line)

            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
            Return -1
        End Try

        ' 0 when the file was written completely.
        Return 0

    End Function

    ''' <summary>
    ''' Writes a script in the same order as Save_MSK_JS, for the *_2 helper files, with the second
    ''' and third coordinates swapped so height lies on z: set_create_pile and set_create_HKY end
    ''' with T_Kui, Y_Kui, head height, and Set_Cube takes the length along x, along y, the vertical
    ''' size, then x, y, height. It has no segmented piles, no HHyk_SW override and no strut pass,
    ''' and adds an axes helper. Any exception is swallowed and 0 is returned.
    ''' </summary>
    Private Function Save_MSK_JS_2(ByVal SaveFileName As String)

        Dim I_kui, J_kui As Integer
        Dim i As Integer
        Dim Msg_Line As String
        Dim Kui_length1, Kui_length2, Kui_kak, Kui_r As Double ' 杭諸元（角度・寸法）

        Dim Rs1 As Double
        Dim i_cpy_kui As Integer
        Dim hk As Double
        Dim hk_lttice_no As Integer
        Dim hyoko1, hyoko2 As Double

        Dim myArray(1) As Double

        Dim obj_width As Double
        Dim obj_high As Double
        Dim obj_dist As Double
        Dim obj_x As Double
        Dim obj_y As Double
        Dim obj_z As Double

        Dim B_JD_H As Single
        Dim Fwall_L As Single

        Dim dos_front As Double
        Dim dos_back As Double

        Dim obj_kawari As Double

        Dim koi_L As Double

        Try

            'ファイルを上書き保存で開く（ファイルが無い場合は新規作成）
            Using sw1 As New System.IO.StreamWriter(SaveFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))

                Msg_Line = "window.addEventListener('load', init);"
                sw1.WriteLine(Msg_Line)

                Msg_Line = "document.write(""<script src=\""three.min.js\""></script>"");"
                sw1.WriteLine(Msg_Line)

                Msg_Line = "document.write(""<script src=\""three.js\""></script>"");"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "document.write(""<script src=\""OrbitControls.js\""></script>"");"
                sw1.WriteLine(Msg_Line)

                ' The *_2 scripts must define the same four functions for the swapped argument
                ' order written below.
                Msg_Line = "document.write(""<script src=\""PolyCube_Geometry_2.js\""></script>"");"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "document.write(""<script src=\""PolyPlane4_Geometry_2.js\""></script>"");"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "document.write(""<script src=\""Pile_Geometry_2.js\""></script>"");"
                sw1.WriteLine(Msg_Line)

                Msg_Line = ""
                sw1.WriteLine(Msg_Line)

                Msg_Line = "function init() {"
                sw1.WriteLine(Msg_Line)
                Msg_Line = ""
                sw1.WriteLine(Msg_Line)
                Msg_Line = "// レンダラーを作成"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  const renderer = new THREE.WebGLRenderer({"
                sw1.WriteLine(Msg_Line)

                Msg_Line = "    canvas: document.querySelector('#myCanvas'),"

                sw1.WriteLine(Msg_Line)

                Msg_Line = "    antialias: true"
                sw1.WriteLine(Msg_Line)

                Msg_Line = "  });"
                sw1.WriteLine(Msg_Line)

                Msg_Line = "  renderer.setPixelRatio(window.devicePixelRatio);"
                sw1.WriteLine(Msg_Line)

                Msg_Line = "  renderer.setClearColor(0xffffff);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = ""
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  // シーンを作成"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  const scene = new THREE.Scene();"
                sw1.WriteLine(Msg_Line)

                Msg_Line = "// 座標軸を表示"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "var axes = new THREE.AxisHelper(1500);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "scene.add(axes);"
                sw1.WriteLine(Msg_Line)

                Msg_Line = ""
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  // カメラを作成"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  const camera = new THREE.PerspectiveCamera(45, 1.0, 1, 100000);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = ""
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  var controls = new THREE.OrbitControls(camera);"
                sw1.WriteLine(Msg_Line)
                ' The camera sits at x = +B_Length*100/2, 10000 units along -y, at mid height on
                ' z, and looks toward +y at the middle of the footprint: B_Length 20, B_Width 10,
                ' y_min -15 and y_max 5 give (1000, -10000, -500) toward (1000, 500, -500). Unlike
                ' Save_MSK_JS, x is positive.
                Msg_Line = "  controls.object.position.set(" & ValToStr(Blgdata.Kihon.B_Length * 100 / 2, "##0.000", 11) & " , -10000," & ValToStr((y_max + y_min) / 2 * 100, "##0.000", 11) & ");"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  controls.target=new THREE.Vector3(" & ValToStr(Blgdata.Kihon.B_Length * 100 / 2, "##0.000", 11) & " ," & ValToStr(Blgdata.Kihon.B_Width * 100 / 2, "##0.000", 11) & "," & ValToStr((y_max + y_min) / 2 * 100, "##0.000", 11) & ");"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  controls.enableDamping = true;"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  controls.dampingFactor = 0.2;"
                sw1.WriteLine(Msg_Line)
                Msg_Line = ""
                sw1.WriteLine(Msg_Line)

                ' Same head offset as in Save_MSK_JS; no kui_head is kept because sleeves here
                ' take their elevations straight from Hyoko.
                obj_kawari = 0.0

                If Blgdata.Kihon.S_Syurui = 1 Then

                    If Blgdata.KuiSun.KuiTob = 0 Then
                        obj_kawari = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2
                        obj_kawari = obj_kawari - Blgdata.Kihon.Jobu_Dw
                    Else
                        obj_kawari = 0.0
                    End If

                ElseIf Blgdata.KuiSun.KuiTob = 0 Then

                    obj_kawari = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - (Blgdata.Jobuko.PC.Ukehari.a(6) + (Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(0)) / 2)
                    obj_kawari = obj_kawari - Blgdata.Kihon.Jobu_Dw

                Else
                    obj_kawari = 0.0
                End If


                For I_kui = 1 To Blgdata.Kihon.KuiCount(0)

                    For J_kui = 1 To Blgdata.Kihon.KuiCount(1)


                        ' Same Pile entry choice as in Save_MSK_JS: one shared entry at
                        ' Nm_cpy_Kui(0) + 1 when sw_cpy_Kui(0) is 0, otherwise Pile(I_kui).
                        If Blgdata.sw_cpy_Kui(0) = 0 Then
                            i_cpy_kui = Blgdata.Nm_cpy_Kui(0) + 1
                        Else
                            i_cpy_kui = I_kui
                        End If

                        Select Case Blgdata.KuiSun.KuiTob


                            Case 0

                                Select Case Blgdata.KuiSun.KuiUme
                                    Case 0
                                        Kui_length1 = Pile(i_cpy_kui).KRow(J_kui).Kui.length - obj_kawari / Math.Cos(Pile(i_cpy_kui).KRow(J_kui).Kui.Keisya * 3.14159265358979 / 180)

                                        Kui_length2 = Pile(i_cpy_kui).KRow(J_kui).Kui.HenkaPos


                                    Case Else
                                        Kui_length1 = Pile(i_cpy_kui).KRow(J_kui).Kui.length
                                        Kui_length2 = Pile(i_cpy_kui).KRow(J_kui).Kui.HenkaPos

                                        If Kui_length2 <> 0 Then

                                            Kui_length2 = Kui_length2 + obj_kawari / Math.Cos(Pile(i_cpy_kui).KRow(J_kui).Kui.Keisya * 3.14159265358979 / 180)

                                        End If


                                End Select


                            Case Else
                                Kui_length1 = Pile(i_cpy_kui).KRow(J_kui).Kui.length - obj_kawari / Math.Cos(Pile(i_cpy_kui).KRow(J_kui).Kui.Keisya * 3.14159265358979 / 180)

                                Kui_length2 = Pile(i_cpy_kui).KRow(J_kui).Kui.HenkaPos


                        End Select

                        koi_L = obj_kawari / Math.Cos(Pile(i_cpy_kui).KRow(J_kui).Kui.Keisya * 3.14159265358979 / 180)


                        Kui_r = Pile(i_cpy_kui).KRow(J_kui).Kui.Kuikei / 1000 / 2

                        Kui_kak = Pile(i_cpy_kui).KRow(J_kui).Kui.Keisya * -1

                        ' Always one cylinder per pile; Tgtsw and Tgt_N are not read. The last
                        ' three arguments are T_Kui, Y_Kui and head height, each times 100.
                        Msg_Line = "var Cylinder=set_create_pile(" & ValToStr(Kui_r * 100 * 2, "##0.000", 11) & "," & ValToStr(Pile(i_cpy_kui).KRow(J_kui).Kui.Atsusa(0) / 10.0, "##0.000", 11) & "," & ValToStr(Pile(i_cpy_kui).KRow(J_kui).Kui.Atsusa(1) / 10.0, "##0.000", 11) & "," & ValToStr(koi_L * 100, "##0.000", 11) & "," & ValToStr(Kui_length1 * 100, "##0.000", 11) & "," & ValToStr(Kui_length2 * 100, "##0.000", 11) & "," & ValToStr(Kui_kak, "##0.000", 11) & "," & ValToStr(Pile(i_cpy_kui).KRow(J_kui).Kui.kui(0), "0", 11) & "," & ValToStr(Pile(i_cpy_kui).KRow(J_kui).Kui.kui(1), "0", 11) & "," & ValToStr(Blgdata.Kihon.T_Kui(I_kui) * 100, "##0.000", 11) & "," & ValToStr(Blgdata.Kihon.Y_Kui(J_kui) * 100, "##0.000", 11) & "," & ValToStr((Blgdata.Kihon.Jobu_Dw + obj_kawari) * 100, "##0.000", 11) & ");"

                        sw1.WriteLine(Msg_Line)

                        Msg_Line = "scene.add(Cylinder);"
                        sw1.WriteLine(Msg_Line)


                        If Blgdata.sw_cpy_Kui(1) = 0 Then
                            i_cpy_kui = Blgdata.Nm_cpy_Kui(1) + 1
                        Else
                            i_cpy_kui = I_kui
                        End If

                        hk_lttice_no = Pile(i_cpy_kui).KRow(J_kui).Hky.sw_Hokyo * Blgdata.KuiSun.KuiHky

                        If Pile(i_cpy_kui).KRow(J_kui).Hky.sw_Hokyo <> 0 Then

                            ' Start and end elevations come only from the stored Hyoko(0) and
                            ' Hyoko(1), turned into slant distances below Jobu_Dw.
                            hyoko1 = (Blgdata.Kihon.Jobu_Dw - Pile(i_cpy_kui).KRow(J_kui).Hky.Hyoko(0)) / Math.Cos(Kui_kak * 3.14159265358979 / 180)
                            hyoko2 = (Blgdata.Kihon.Jobu_Dw - Pile(i_cpy_kui).KRow(J_kui).Hky.Hyoko(1)) / Math.Cos(Kui_kak * 3.14159265358979 / 180)

                            If Pile(i_cpy_kui).KRow(J_kui).Hky.sw_Hokyo = 1 Then

                                Rs1 = Kui_r + Pile(i_cpy_kui).KRow(J_kui).Hky.Atsu_C / 1000 '厚に配置

                            ElseIf Pile(i_cpy_kui).KRow(J_kui).Hky.sw_Kei_S = 0 Then

                                Rs1 = Kui_r + Pile(i_cpy_kui).KRow(J_kui).Hky.Atsu_S / 1000 '厚に配置

                            Else
                                Rs1 = (Pile(i_cpy_kui).KRow(J_kui).Hky.KuiKei_S / 2.0 + Pile(i_cpy_kui).KRow(J_kui).Hky.Atsu_S) / 1000
                            End If


                        End If
                        ' Same drawing rule and code mapping as in Save_MSK_JS: enabled, radius
                        ' different from the pile's, codes 10 and 11 for sw_Hokyo 1 and 2.
                        If hk_lttice_no <> 0 And Rs1 <> Kui_r Then
                            If Pile(i_cpy_kui).KRow(J_kui).Hky.sw_Hokyo = 1 Then


                                hk_lttice_no = 10


                                hk = Pile(i_cpy_kui).KRow(J_kui).Hky.Atsu_C / 10.0

                                '杭付属メインはり'
                            ElseIf Pile(i_cpy_kui).KRow(J_kui).Hky.sw_Hokyo = 2 Then

                                hk_lttice_no = 11
                                hk = Pile(i_cpy_kui).KRow(J_kui).Hky.Atsu_S / 10.0


                            End If

                            Msg_Line = "var Cylinder=set_create_HKY(" & ValToStr(Rs1 * 200, "##0.000", 11) & "," & ValToStr(hk, "##0.000", 11) & "," & ValToStr(koi_L * 100, "##0.000", 11) & "," & ValToStr(hyoko1 * 100, "##0.000", 11) & "," & ValToStr((hyoko2 - hyoko1) * 100, "##0.000", 11) & "," & ValToStr(Kui_kak, "##0.000", 11) & "," & ValToStr(hk_lttice_no, "0", 11) & "," & ValToStr(Blgdata.Kihon.T_Kui(I_kui) * 100, "##0.000", 11) & "," & ValToStr(Blgdata.Kihon.Y_Kui(J_kui) * 100, "##0.000", 11) & "," & ValToStr((Blgdata.Kihon.Jobu_Dw + obj_kawari) * 100, "##0.000", 11) & ");"
                            sw1.WriteLine(Msg_Line)

                            Msg_Line = "scene.add(Cylinder);"
                            sw1.WriteLine(Msg_Line)


                        End If

                    Next J_kui


                Next I_kui


                'caisson以外の防護工を作成

                If Blgdata.Kihon.S_Syurui = 0 Then

                    ' Same blocks and slabs as in Save_MSK_JS, with each Set_Cube call swapping
                    ' the vertical size into the third slot and the height into the sixth.
                    obj_kawari = 0.0
                    For i = 1 To Blgdata.Jobuko.PC.Ukehari.Np
                        If i = 1 And Blgdata.Jobuko.PC.Ukehari.tsw(0) <> 0 Then

                            obj_width = Blgdata.Jobuko.PC.Ukehari.a(5) * 100

                            If Blgdata.Kihon.UkehariPos = 0 Then

                                obj_high = (Blgdata.Jobuko.PC.Ukehari.Dn(i).a + Blgdata.Jobuko.PC.Ukehari.Dn(i).b + Blgdata.Jobuko.PC.Ukehari.e(0)) * 100
                                obj_dist = Blgdata.Kihon.B_Width * 100
                                obj_x = obj_kawari - obj_high / 2 + (Blgdata.Jobuko.PC.Ukehari.Dn(i).a - Blgdata.Jobuko.PC.Ukehari.e(0)) * 100 / 2
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = 0.0

                            Else

                                obj_high = Blgdata.Kihon.B_Length * 100
                                obj_dist = (Blgdata.Jobuko.PC.Ukehari.Dn(i).a + Blgdata.Jobuko.PC.Ukehari.Dn(i).b + Blgdata.Jobuko.PC.Ukehari.e(0)) * 100
                                obj_x = 0.0
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = obj_kawari - obj_dist / 2 + (Blgdata.Jobuko.PC.Ukehari.Dn(i).a - Blgdata.Jobuko.PC.Ukehari.e(0)) * 100 / 2

                            End If

                            Msg_Line = "var jobuko=Set_Cube(" & ValToStr(obj_high, "##0.000", 11) & "," & ValToStr(obj_dist, "##0.000", 11) & "," & ValToStr(obj_width, "##0.000", 11) & "," & ValToStr(obj_x, "##0.000", 11) & "," & ValToStr(obj_z, "##0.000", 11) & "," & ValToStr(obj_y, "##0.000", 11) & "," & ValToStr(0, "##0", 11) & ");"
                            sw1.WriteLine(Msg_Line)
                            Msg_Line = "scene.add(jobuko);"
                            sw1.WriteLine(Msg_Line)

                            obj_width = Blgdata.Jobuko.PC.Ukehari.a(6) * 100

                            If Blgdata.Kihon.UkehariPos = 0 Then

                                obj_high = Blgdata.Jobuko.PC.Ukehari.Dn(i).b * 100 + Blgdata.Jobuko.PC.Ukehari.d(0) * 100
                                obj_dist = Blgdata.Kihon.B_Width * 100
                                obj_x = obj_kawari - obj_high / 2 - Blgdata.Jobuko.PC.Ukehari.d(0) * 100 / 2
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = 0.0

                            Else

                                obj_high = Blgdata.Kihon.B_Length * 100
                                obj_dist = Blgdata.Jobuko.PC.Ukehari.Dn(i).b * 100 + Blgdata.Jobuko.PC.Ukehari.d(0) * 100
                                obj_x = 0.0
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = obj_kawari - obj_dist / 2 - Blgdata.Jobuko.PC.Ukehari.d(0) * 100 / 2

                            End If

                            Msg_Line = "var jobuko=Set_Cube(" & ValToStr(obj_high, "##0.000", 11) & "," & ValToStr(obj_dist, "##0.000", 11) & "," & ValToStr(obj_width, "##0.000", 11) & "," & ValToStr(obj_x, "##0.000", 11) & "," & ValToStr(obj_z, "##0.000", 11) & "," & ValToStr(obj_y, "##0.000", 11) & "," & ValToStr(0, "##0", 11) & ");"
                            sw1.WriteLine(Msg_Line)
                            Msg_Line = "scene.add(jobuko);"
                            sw1.WriteLine(Msg_Line)


                        ElseIf i = Blgdata.Jobuko.PC.Ukehari.Np And Blgdata.Jobuko.PC.Ukehari.tsw(1) <> 0 Then


                            obj_width = Blgdata.Jobuko.PC.Ukehari.a(5) * 100

                            If Blgdata.Kihon.UkehariPos = 0 Then

                                obj_high = (Blgdata.Jobuko.PC.Ukehari.Dn(i).a + Blgdata.Jobuko.PC.Ukehari.Dn(i).b + Blgdata.Jobuko.PC.Ukehari.e(1)) * 100
                                obj_dist = Blgdata.Kihon.B_Width * 100
                                obj_x = obj_kawari - obj_high / 2 - (Blgdata.Jobuko.PC.Ukehari.Dn(i).a - Blgdata.Jobuko.PC.Ukehari.e(1)) * 100 / 2
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = 0.0

                            Else

                                obj_high = Blgdata.Kihon.B_Length * 100
                                obj_dist = (Blgdata.Jobuko.PC.Ukehari.Dn(i).a + Blgdata.Jobuko.PC.Ukehari.Dn(i).b + Blgdata.Jobuko.PC.Ukehari.e(1)) * 100
                                obj_x = 0.0
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = obj_kawari - obj_dist / 2 - (Blgdata.Jobuko.PC.Ukehari.Dn(i).a - Blgdata.Jobuko.PC.Ukehari.e(1)) * 100 / 2

                            End If

                            Msg_Line = "var jobuko=Set_Cube(" & ValToStr(obj_high, "##0.000", 11) & "," & ValToStr(obj_dist, "##0.000", 11) & "," & ValToStr(obj_width, "##0.000", 11) & "," & ValToStr(obj_x, "##0.000", 11) & "," & ValToStr(obj_z, "##0.000", 11) & "," & ValToStr(obj_y, "##0.000", 11) & "," & ValToStr(0, "##0", 11) & ");"
                            sw1.WriteLine(Msg_Line)
                            Msg_Line = "scene.add(jobuko);"
                            sw1.WriteLine(Msg_Line)


                            obj_width = Blgdata.Jobuko.PC.Ukehari.a(6) * 100

                            If Blgdata.Kihon.UkehariPos = 0 Then

                                obj_high = Blgdata.Jobuko.PC.Ukehari.Dn(i).b * 100 + Blgdata.Jobuko.PC.Ukehari.d(1) * 100
                                obj_dist = Blgdata.Kihon.B_Width * 100
                                obj_x = obj_kawari - obj_high / 2 + Blgdata.Jobuko.PC.Ukehari.d(1) * 100 / 2
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = 0.0

                            Else

                                obj_high = Blgdata.Kihon.B_Length * 100
                                obj_dist = Blgdata.Jobuko.PC.Ukehari.Dn(i).b * 100 + Blgdata.Jobuko.PC.Ukehari.d(1) * 100
                                obj_x = 0.0
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = obj_kawari - obj_dist / 2 + Blgdata.Jobuko.PC.Ukehari.d(1) * 100 / 2

                            End If

                            Msg_Line = "var jobuko=Set_Cube(" & ValToStr(obj_high, "##0.000", 11) & "," & ValToStr(obj_dist, "##0.000", 11) & "," & ValToStr(obj_width, "##0.000", 11) & "," & ValToStr(obj_x, "##0.000", 11) & "," & ValToStr(obj_z, "##0.000", 11) & "," & ValToStr(obj_y, "##0.000", 11) & "," & ValToStr(0, "##0", 11) & ");"
                            sw1.WriteLine(Msg_Line)
                            Msg_Line = "scene.add(jobuko);"
                            sw1.WriteLine(Msg_Line)

                        Else

                            obj_width = Blgdata.Jobuko.PC.Ukehari.a(5) * 100

                            If Blgdata.Kihon.UkehariPos = 0 Then

                                obj_high = (2 * Blgdata.Jobuko.PC.Ukehari.Dn(i).a + Blgdata.Jobuko.PC.Ukehari.Dn(i).b) * 100
                                obj_dist = Blgdata.Kihon.B_Width * 100
                                obj_x = obj_kawari - obj_high / 2
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = 0.0

                            Else

                                obj_high = Blgdata.Kihon.B_Length * 100
                                obj_dist = (2 * Blgdata.Jobuko.PC.Ukehari.Dn(i).a + Blgdata.Jobuko.PC.Ukehari.Dn(i).b) * 100
                                obj_x = 0.0
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = obj_kawari - obj_dist / 2

                            End If

                            Msg_Line = "var jobuko=Set_Cube(" & ValToStr(obj_high, "##0.000", 11) & "," & ValToStr(obj_dist, "##0.000", 11) & "," & ValToStr(obj_width, "##0.000", 11) & "," & ValToStr(obj_x, "##0.000", 11) & "," & ValToStr(obj_z, "##0.000", 11) & "," & ValToStr(obj_y, "##0.000", 11) & "," & ValToStr(0, "##0", 11) & ");"
                            sw1.WriteLine(Msg_Line)
                            Msg_Line = "scene.add(jobuko);"
                            sw1.WriteLine(Msg_Line)

                            obj_width = Blgdata.Jobuko.PC.Ukehari.a(6) * 100

                            If Blgdata.Kihon.UkehariPos = 0 Then

                                obj_high = Blgdata.Jobuko.PC.Ukehari.Dn(i).b * 100
                                obj_dist = Blgdata.Kihon.B_Width * 100
                                obj_x = obj_kawari - obj_high / 2
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = 0.0

                            Else

                                obj_high = Blgdata.Kihon.B_Length * 100
                                obj_dist = Blgdata.Jobuko.PC.Ukehari.Dn(i).b * 100
                                obj_x = 0.0
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - Blgdata.Jobuko.PC.Ukehari.a(6)) * 100
                                obj_z = obj_kawari - obj_dist / 2

                            End If

                            Msg_Line = "var jobuko=Set_Cube(" & ValToStr(obj_high, "##0.000", 11) & "," & ValToStr(obj_dist, "##0.000", 11) & "," & ValToStr(obj_width, "##0.000", 11) & "," & ValToStr(obj_x, "##0.000", 11) & "," & ValToStr(obj_z, "##0.000", 11) & "," & ValToStr(obj_y, "##0.000", 11) & "," & ValToStr(0, "##0", 11) & ");"
                            sw1.WriteLine(Msg_Line)
                            Msg_Line = "scene.add(jobuko);"
                            sw1.WriteLine(Msg_Line)

                        End If

                        If i <= Blgdata.HNum Then

                            If Blgdata.Kihon.UkehariPos = 0 Then

                                obj_high = Blgdata.Horo(i).GL * 100
                                obj_width = Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(7) / 10
                                obj_dist = Blgdata.Kihon.B_Width * 100
                                obj_x = obj_kawari + Blgdata.Horo(i).SL * 100 / 2 - obj_high / 2
                                obj_y = Blgdata.Kihon.Jobu_Dw * 100 + Blgdata.Jobuko.PC.Ukehari.a(5) * 100 + Blgdata.Jobuko.PC.Ukehari.a(6) * 100 - obj_width
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu) * 100 - obj_width
                                obj_z = 0.0

                            Else

                                obj_high = Blgdata.Kihon.B_Length * 100
                                obj_width = Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(7) / 10
                                obj_dist = Blgdata.Horo(i).GL * 100
                                obj_x = 0.0
                                obj_y = Blgdata.Kihon.Jobu_Dw * 100 + Blgdata.Jobuko.PC.Ukehari.a(5) * 100 + Blgdata.Jobuko.PC.Ukehari.a(6) * 100 - obj_width
                                obj_y = (Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu) * 100 - obj_width
                                obj_z = obj_kawari + Blgdata.Horo(i).SL * 100 / 2 - obj_dist / 2

                            End If

                            ' Slab flag 1 as in Save_MSK_JS; obj_kawari advances by SL * 100 after
                            ' it, so the next item's blocks centre at the end of this span.
                            Msg_Line = "var jobuko=Set_Cube(" & ValToStr(obj_high, "##0.000", 11) & "," & ValToStr(obj_dist, "##0.000", 11) & "," & ValToStr(obj_width, "##0.000", 11) & "," & ValToStr(obj_x, "##0.000", 11) & "," & ValToStr(obj_z, "##0.000", 11) & "," & ValToStr(obj_y, "##0.000", 11) & "," & ValToStr(1, "##0", 11) & ");"
                            sw1.WriteLine(Msg_Line)
                            Msg_Line = "scene.add(jobuko);"
                            sw1.WriteLine(Msg_Line)

                            obj_kawari = obj_kawari + Blgdata.Horo(i).SL * 100


                        End If


                    Next i

                Else


                    ' Single block for S_Syurui not 0, with the same sizes as in Save_MSK_JS
                    ' written in the swapped order.
                    obj_high = Blgdata.Kihon.B_Length * 100
                    obj_width = (Blgdata.Kihon.Jobu_Up - Blgdata.Kihon.Jobu_Dw) * 100
                    obj_dist = Blgdata.Kihon.B_Width * 100
                    obj_x = 0
                    obj_y = Blgdata.Kihon.Jobu_Dw * 100
                    obj_z = 0.0

                    Msg_Line = "var jobuko=Set_Cube(" & ValToStr(obj_high, "##0.000", 11) & "," & ValToStr(obj_dist, "##0.000", 11) & "," & ValToStr(obj_width, "##0.000", 11) & "," & ValToStr(obj_x, "##0.000", 11) & "," & ValToStr(obj_z, "##0.000", 11) & "," & ValToStr(obj_y, "##0.000", 11) & "," & ValToStr(0, "##0", 11) & ");"
                    sw1.WriteLine(Msg_Line)
                    Msg_Line = "scene.add(jobuko);"
                    sw1.WriteLine(Msg_Line)

                End If


                '水路推定・構造物幅定義

                dos_front = Blgdata.Kihon.F_Suishin

                dos_back = Blgdata.Kihon.B_Suishin

                myArray(0) = Blgdata.Kihon.KobaiPos(0)
                myArray(1) = Blgdata.Kihon.KobaiPos(1)

                obj_x = -200
                obj_z = y_min * 100
                obj_y = -200


                Fwall_L = 200
                B_JD_H = 200

                ' Written with the same argument list as in Save_MSK_JS; only the helper file that
                ' receives it differs.
                Msg_Line = "var dos=Set_dos_area(" & ValToStr(Blgdata.Kihon.B_Width * 100 + B_JD_H, "##0.000", 11) & "," & ValToStr(0.0 - Fwall_L, "##0.000", 11) & "," & ValToStr(y_min * 100, "##0.000", 11) & "," & ValToStr(myArray(0) * 100, "##0.000", 11) & "," & ValToStr(myArray(1) * 100, "##0.000", 11) & "," & ValToStr(dos_front * 100, "##0.000", 11) & "," & ValToStr(dos_back * 100, "##0.000", 11) & "," & ValToStr(Blgdata.Kihon.B_Length * 100 + Fwall_L * 2, "##0.000", 11) & "," & ValToStr(-Fwall_L, "##0.000", 11) & ");"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "scene.add(dos);"
                sw1.WriteLine(Msg_Line)

                Msg_Line = ""
                sw1.WriteLine(Msg_Line)
                Msg_Line = "// 環境光源"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "const light1 = new THREE.AmbientLight(0xFFFFFF);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "light1.intensity = 0.5; // 光の強さ"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "light1.position.set(" & ValToStr(100, "##0.000", 11) & " ," & ValToStr(0, "##0.000", 11) & "," & ValToStr(-100, "##0.000", 11) & ");"
                sw1.WriteLine(Msg_Line)

                Msg_Line = "// シーンに追加"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "scene.add(light1);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "// 平行光源"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "const light2 = new THREE.DirectionalLight(0xFFFFFF);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "light2.intensity = 0.5; // 光の強さ"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "light2.position.set(" & ValToStr(100, "##0.000", 11) & " ," & ValToStr(0, "##0.000", 11) & "," & ValToStr(-100, "##0.000", 11) & ");"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "// シーンに追加"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "scene.add(light2);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "// 平行光源"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "const light3 = new THREE.DirectionalLight(0xFFFFFF);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "light3.intensity = 0.5; // 光の強さ"
                sw1.WriteLine(Msg_Line)
                ' Same position formula as light3 in Save_MSK_JS.
                Msg_Line = "light3.position.set(" & ValToStr(-Blgdata.Kihon.B_Length * 100 - 100, "##0.000", 11) & " ," & ValToStr(0, "##0.000", 11) & "," & ValToStr(Blgdata.Kihon.B_Width * 100 + 100, "##0.000", 11) & ");"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "// シーンに追加"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "scene.add(light3);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "tick();// 初回実行"
                sw1.WriteLine(Msg_Line)
                Msg_Line = ""
                sw1.WriteLine(Msg_Line)
                Msg_Line = "function tick() {"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "controls.update();"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "// レンダリング"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "renderer.render(scene, camera);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "requestAnimationFrame(tick);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  }"
                sw1.WriteLine(Msg_Line)
                Msg_Line = ""
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  // 初期化のために実行"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  onResize();"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  // リサイズイベント発生時に実行"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  window.addEventListener('resize', onResize);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = ""
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  function onResize() {"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "    // サイズを取得"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "    const width = window.innerWidth;"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "    const height = window.innerHeight;"
                sw1.WriteLine(Msg_Line)
                Msg_Line = ""
                sw1.WriteLine(Msg_Line)
                Msg_Line = "    // レンダラーのサイズを調整する"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "    renderer.setPixelRatio(window.devicePixelRatio);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "    renderer.setSize(width, height);"
                sw1.WriteLine(Msg_Line)
                Msg_Line = ""
                sw1.WriteLine(Msg_Line)
                Msg_Line = "    // カメラのアスペクト比を正す"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "    camera.aspect = width / height;"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "    camera.updateProjectionMatrix();"
                sw1.WriteLine(Msg_Line)
                Msg_Line = "  }"
                sw1.WriteLine(Msg_Line)

                Msg_Line = "}"
                sw1.WriteLine(Msg_Line)

            End Using

        Catch ex As Exception

        End Try

        ' Also reached after an exception, since the Catch above is empty: a caller sees 0 whether
        ' or not the file was written completely.
        Return 0

    End Function

End Module
