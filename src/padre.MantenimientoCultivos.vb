' Reseeds three lookup tables, TIPO_CULTIVO, conserv_cultivos and forestales, with fixed rows
' through the ado helper when they look missing or stale. A single private method on the padre
' form builds its data object from the form-level Nombrebdd and servidor values. It then runs
' plain SQL text in a set order. First it adds eleven crop types if one marker code is absent.
' Next it tests conserv_cultivos, and only when that test fails does it delete a known list of
' codes from conserv_cultivos and forestales and insert their replacement rows. Every figure is a
' literal inside the SQL text, and any exception ends the work silently at the empty Catch.
Imports XPTable.Models
Imports XPTable.Events
Imports ManipulaDatos
Imports System.Math
Imports LybraVb
Imports System.Management

Partial Public Class padre
    Inherits System.Windows.Forms.Form
#Region "REALIZA EL MANTENIMIENTO DE LOS DATOS DE LAS CONSERVACIONES.SI SE DESAPARECEN  "
    ''' <summary>
    ''' Takes no input and returns nothing; its whole effect is the rows it writes. Both write steps
    ''' are guarded by checks that turn false once their rows are in place. After a full run the
    ''' marker '03FR44' exists in TIPO_CULTIVO and conserv_cultivos holds at least 102 rows with
    ''' 03BA01 Crecimiento at 0.12, so a repeat call reads but writes nothing.
    ''' </summary>
    Private Sub MAntenimiento_Cultivos()

        ' A new ado object is built on each call, and its database type and server are copied from
        ' Nombrebdd and servidor as they stand at call time, since nothing in this method assigns
        ' them.
        Dim Datos As New ado
        Datos.TipoBDD = Nombrebdd
        Datos.DataSource = servidor
        ' Mcodigo holds SQL text, not a code. It is reused for the 03BA01 probe, the row count and
        ' the two long delete statements that are built up piece by piece.
        Dim Mcodigo As String
        ' Rs is reused: first for the TIPO_CULTIVO lookup, then for the 03BA01 probe whose row
        ' count helps decide the reseed. Rs7 holds the one-row result of the COUNT query.
        Dim Rs, Rs7 As DataTable
        Dim Mretorno As Short

        ' Everything runs inside one Try with an empty Catch. The first exception from any query
        ' ends the method with no message, and no transaction is opened here, so statements that
        ' already ran stay in effect while every later step, including the reseed, is skipped on
        ' that call.
        Try
            Datos.LimpiarParametro()
            ' '03FR44' serves as a marker for the whole batch of eleven types: its absence is
            ' taken to mean the batch is not there. If some of the other ten were already present,
            ' the Then branch still tries all eleven inserts in order, and an insert that throws
            ' jumps straight to the Catch.
            Rs = Datos.EjecutaDataTable("select TipCu_Descripcion from TIPO_CULTIVO where TipCu_Codigo = '03FR44'")


            ' Zero rows means the marker is missing; a single row, whatever its description, skips
            ' all eleven inserts.
            If Rs.Rows.Count = 0 Then
                ' Inserts are positional, so values fill the table's columns in declaration order:
                ' code, four-character group prefix (here '03FR', the first four characters of the
                ' code), description, a number and a string. A change to the column order or count
                ' of TIPO_CULTIVO breaks every insert in this block.
                Mretorno = Datos.EjecutaNonQuery("insert into TIPO_CULTIVO values('03FR43','03FR','PLATANO ROSADO',1,'1') ")
                Mretorno = Datos.EjecutaNonQuery("insert into TIPO_CULTIVO values('03FR44','03FR','PITAJAYA',1,'1') ")
                Mretorno = Datos.EjecutaNonQuery("insert into TIPO_CULTIVO values('03FR45','03FR','CHONTADURO',1,'1') ")
                ' The '07BA' rows carry 0 and '0' in the last two columns where the '03FR' rows
                ' above carry 1 and '1'. These eight codes, 07BA24 to 07BA31, are the same ones
                ' that get forestales rows further down.
                Mretorno = Datos.EjecutaNonQuery("insert into TIPO_CULTIVO values('07BA24','07BA','CEDRELA',0,'0') ")
                Mretorno = Datos.EjecutaNonQuery("insert into TIPO_CULTIVO values('07BA25','07BA','AMARILLO',0,'0') ")
                Mretorno = Datos.EjecutaNonQuery("insert into TIPO_CULTIVO values('07BA26','07BA','CARACOLLILLO',0,'0') ")
                Mretorno = Datos.EjecutaNonQuery("insert into TIPO_CULTIVO values('07BA27','07BA','CHICHARRON',0,'0') ")
                Mretorno = Datos.EjecutaNonQuery("insert into TIPO_CULTIVO values('07BA28','07BA','FERNAN SANCHEZ(Artificial)',0,'0') ")
                Mretorno = Datos.EjecutaNonQuery("insert into TIPO_CULTIVO values('07BA29','07BA','JIGUA BLANCA',0,'0') ")
                Mretorno = Datos.EjecutaNonQuery("insert into TIPO_CULTIVO values('07BA30','07BA','MOTILON',0,'0') ")
                Mretorno = Datos.EjecutaNonQuery("insert into TIPO_CULTIVO values('07BA31','07BA','TARQUI',0,'0') ")
            End If

            Datos.LimpiarParametro()
            ' Probe for a stale figure. The reseed below writes 0.12 for 03BA01 Crecimiento, so a
            ' row here equal to 0.60 or above 1 shows the table still holds different figures for
            ' that code.
            Mcodigo = "select ConCu_Valor from conserv_cultivos where TipCu_Codigo = '03BA01' and ConCu_Tipo = 'Crecimiento' and (ConCu_Valor = 0.60 or ConCu_Valor >1)"
            ' A non-empty result here is enough on its own to force the reseed, whatever the row
            ' count turns out to be.
            Rs = Datos.EjecutaDataTable(Mcodigo)


            Datos.LimpiarParametro()
            ' Counts every row in conserv_cultivos, not only the codes handled below. COUNT always
            ' returns exactly one row, so Rs7.Rows(0) exists even for an empty table, where the
            ' value is 0.
            Mcodigo = " SELECT count(ConCu_TIpo) from conserv_cultivos"
            ' Rs7.Rows(0).Item(0) comes back as an Object, so the comparison with 102 below relies
            ' on Visual Basic's late-bound conversion to a number.
            Rs7 = Datos.EjecutaDataTable(Mcodigo)

            ' Reseed when the probe found a stale row or the table holds fewer than 102 rows. 102
            ' is exactly what the inserts below add: 34 codes times three rows (Crecimiento,
            ' Decrecimiento, Produccion). For example, an empty table gives 0 < 102 and reseeds.
            ' After a full reseed the count is 102 plus the rows of any codes outside the delete
            ' list, and 03BA01 Crecimiento is 0.12, so both tests fail. Or evaluates both sides
            ' every time.
            If Rs.Rows.Count <> 0 Or Rs7.Rows(0).Item(0) < 102 Then
                ' Deletes 42 codes before reinserting so that the inserts do not add second copies
                ' of rows already present. Eight of them, 02P003, 03FR02, 03FR11, 03FR27, 03FR29,
                ' 03FR35, 03FR38 and 03FR44, get no new rows below, so after a reseed they have no
                ' conserv_cultivos rows at all.
                Mcodigo = "delete from conserv_cultivos"
                Mcodigo = Mcodigo & " where "
                ' Each code is appended as one OR term with a leading space, so the joined text
                ' keeps its words apart and the whole list goes to the database as a single
                ' statement.
                Mcodigo = Mcodigo & " TipCu_Codigo = '02P003'"
                ' 03BA01 is deleted here and reinserted below with 0.12, the figure that makes the
                ' stale-value probe come back empty on later calls.
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03BA01'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03BA02'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03BA03'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03F001'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03F008'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03F011'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03F012'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03F017'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03F018'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03F019'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR01'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR02'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR05'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR07'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR08'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR10'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR11'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR12'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR13'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR15'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR17'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR18'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR19'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR20'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR22'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR26'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR27'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR29'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR30'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR31'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR32'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR34'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR35'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR36'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR38'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR39'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR41'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR42'"
                ' 03FR43, 03FR44 and 03FR45 are the codes this method itself adds to TIPO_CULTIVO
                ' in its first step.
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR43'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR44'"
                Mcodigo = Mcodigo & " or TipCu_Codigo = '03FR45'"
                ' This delete runs on its own before the forestales delete. If a later statement
                ' throws, this delete stays in effect and the Catch skips the rest.
                Mretorno = Datos.EjecutaNonQuery(Mcodigo)

                ' ahora eliminamos los codigos de las conservaciones forestales para luego ingresarlos
                Mcodigo = "delete from  forestales where TipCu_Codigo = '06BN17' "
                ' The forestales delete covers 30 codes: 06BN17 plus 07BA01 to 07BA31 except
                ' 07BA18 and 07BA23, which are left untouched. 06BN17 is removed here and not
                ' reinserted below, so it ends with no forestales rows.
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA01' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA02' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA03' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA04' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA05' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA06' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA07' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA08' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA09' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA10' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA11' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA12' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA13' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA14' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA15' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA16' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA17' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA19' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA20' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA21' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA22' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA24' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA25' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA26' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA27' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA28' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA29' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA30' "
                Mcodigo = Mcodigo & " or TipCu_Codigo = '07BA31' "
                ' From here the two tables are partly emptied until the inserts finish. If an
                ' insert fails partway, the next call sees a lower conserv_cultivos count and,
                ' when it falls under 102, repeats both deletes and all inserts.
                Mretorno = Datos.EjecutaNonQuery(Mcodigo)

                ' Each crop code gets three rows keyed by the strings 'Crecimiento',
                ' 'Decrecimiento' and 'Produccion'. The probe above matches 'Crecimiento' by exact
                ' text, and the three-rows-per-code shape is what makes the 102 threshold add up.
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03BA01','Crecimiento',0.12) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03BA01','Decrecimiento',0.16) ")
                ' Figures are decimal literals written into the SQL text, so they always use a dot
                ' as separator regardless of the machine's regional settings.
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03BA01','Produccion',0.04) ")

                ' 03BA02 and 03BA03 carry the same three figures; 03BA01 differs, and it is the
                ' only group the probe inspects.
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03BA02','Crecimiento',0.18) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03BA02','Decrecimiento',0.22) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03BA02','Produccion',0.06) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03BA03','Crecimiento',0.18) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03BA03','Decrecimiento',0.22) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03BA03','Produccion',0.06) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03F001','Crecimiento',0.30) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03F001','Decrecimiento',0.37) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03F001','Produccion',0.09) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03F008','Crecimiento',0.05) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03F008','Decrecimiento',0.06) ")
                ' A Produccion of 0.00 is still written as a row rather than left out, so codes
                ' such as 03F008 and 03F011 still add three rows toward the 102 count.
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03F008','Produccion',0.00) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03F011','Crecimiento',0.05) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03F011','Decrecimiento',0.06) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03F011','Produccion',0.00) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03F012','Crecimiento',0.20) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03F012','Decrecimiento',0.45) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03F012','Produccion',0.24) ")

                ' Figures above 1 are written for codes other than 03BA01, here 2.00, without
                ' tripping the probe, because the probe looks only at 03BA01 Crecimiento.
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03F017','Crecimiento',2.00) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03F017','Decrecimiento',2.50) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03F017','Produccion',0.50) ")

                ' The three figures of a code follow no fixed order among themselves. Here
                ' Decrecimiento and Produccion are equal at 0.80, and for 03FR01 below Crecimiento
                ' 1.08 is above Decrecimiento 1.00.
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03F018','Crecimiento',0.60) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03F018','Decrecimiento',0.80) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03F018','Produccion',0.80) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03F019','Crecimiento',0.04) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03F019','Decrecimiento',0.07) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03F019','Produccion',0.02) ")


                ' Twenty-four codes from the 03FR group follow. Together with the ten codes above
                ' they make the 34 groups counted by the 102 threshold.
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR01','Crecimiento',1.08) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR01','Decrecimiento',1.00) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR01','Produccion',0.25) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR05','Crecimiento',0.32) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR05','Decrecimiento',0.40) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR05','Produccion',0.10) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR07','Crecimiento',0.20) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR07','Decrecimiento',0.45) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR07','Produccion',0.24) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR08','Crecimiento',0.60) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR08','Decrecimiento',0.75) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR08','Produccion',0.18) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR10','Crecimiento',0.70) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR10','Decrecimiento',0.87) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR10','Produccion',0.22) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR12','Crecimiento',0.10) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR12','Decrecimiento',0.15) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR12','Produccion',0.10) ")


                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR13','Crecimiento',0.60) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR13','Decrecimiento',0.75) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR13','Produccion',0.18) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR15','Crecimiento',0.10) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR15','Decrecimiento',0.15) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR15','Produccion',0.10) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR17','Crecimiento',0.30) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR17','Decrecimiento',0.36) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR17','Produccion',0.09) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR18','Crecimiento',0.40) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR18','Decrecimiento',0.50) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR18','Produccion',0.13) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR19','Crecimiento',0.40) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR19','Decrecimiento',0.50) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR19','Produccion',0.13) ")

                ' 03FR20, 03FR22 and 03FR31 carry identical figures (2.16, 2.60, 0.65) in separate
                ' statements, so editing one does not change the others.
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR20','Crecimiento',2.16) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR20','Decrecimiento',2.60) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR20','Produccion',0.65) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR22','Crecimiento',2.16) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR22','Decrecimiento',2.60) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR22','Produccion',0.65) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR26','Crecimiento',0.29) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR26','Decrecimiento',0.36) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR26','Produccion',0.09) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR30','Crecimiento',0.15) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR30','Decrecimiento',0.20) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR30','Produccion',0.05) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR31','Crecimiento',2.16) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR31','Decrecimiento',2.60) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR31','Produccion',0.65) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR32','Crecimiento',0.30) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR32','Decrecimiento',0.37) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR32','Produccion',0.09) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR34','Crecimiento',0.40) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR34','Decrecimiento',0.50) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR34','Produccion',0.13) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR36','Crecimiento',0.20) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR36','Decrecimiento',0.25) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR36','Produccion',0.00) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR39','Crecimiento',0.51) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR39','Decrecimiento',0.64) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR39','Produccion',0.16) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR41','Crecimiento',0.60) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR41','Decrecimiento',0.75) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR41','Produccion',0.18) ")

                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR42','Crecimiento',0.15) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR42','Decrecimiento',0.20) ")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR42','Produccion',0.05) ")

                ' 03FR43 and 03FR45 match codes added to TIPO_CULTIVO in the first step; 03FR44
                ' from that step gets no row here.
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR43','Crecimiento',0.30)")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR43','Decrecimiento',0.37)")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR43','Produccion',0.09)")

                ' Last conserv_cultivos group. Counting from 03BA01, this completes 34 groups and
                ' 102 rows.
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR45','Crecimiento',0.16)")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR45','Decrecimiento',0.20)")
                Mretorno = Datos.EjecutaNonQuery("insert into conserv_cultivos values  ('03FR45','Produccion',0.05)")


                ' forestales inserts are positional too: code, lower bound, upper bound and a
                ' figure. Each code gets five contiguous bands, 0-2, 2-6, 6-15, 15-20 and 20-100,
                ' where each upper bound equals the next band's lower bound. With 29 codes this
                ' adds 145 rows.
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA01',0,2,0.2) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA01',2,6,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA01',6,15,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA01',15,20,0.4) ")
                ' In every group the first band's figure is 0.2 below the other four, which share
                ' one value; here that is 0.2 and then 0.4.
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA01',20,100,0.4) ")

                ' Four figure pairs are used across the groups: 0.2/0.4, 0.6/0.8, 0.4/0.6 and
                ' 0.1/0.3. 07BA02 to 07BA06 all use 0.6/0.8.
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA02',0,2,0.6) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA02',2,6,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA02',6,15,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA02',15,20,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA02',20,100,0.8) ")

                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA03',0,2,0.6) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA03',2,6,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA03',6,15,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA03',15,20,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA03',20,100,0.8) ")


                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA04',0,2,0.6) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA04',2,6,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA04',6,15,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA04',15,20,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA04',20,100,0.8) ")


                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA05',0,2,0.6) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA05',2,6,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA05',6,15,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA05',15,20,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA05',20,100,0.8) ")


                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA06',0,2,0.6) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA06',2,6,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA06',6,15,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA06',15,20,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA06',20,100,0.8) ")

                ' 07BA07 and 07BA08 use the 0.4/0.6 pair, as do 07BA10 and 07BA12 below.
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA07',0,2,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA07',2,6,0.6) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA07',6,15,0.6) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA07',15,20,0.6) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA07',20,100,0.6) ")

                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA08',0,2,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA08',2,6,0.6) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA08',6,15,0.6) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA08',15,20,0.6) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA08',20,100,0.6) ")


                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA09',0,2,0.2) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA09',2,6,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA09',6,15,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA09',15,20,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA09',20,100,0.4) ")

                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA10',0,2,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA10',2,6,0.6) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA10',6,15,0.6) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA10',15,20,0.6) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA10',20,100,0.6) ")

                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA11',0,2,0.2) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA11',2,6,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA11',6,15,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA11',15,20,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA11',20,100,0.4) ")


                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA12',0,2,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA12',2,6,0.6) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA12',6,15,0.6) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA12',15,20,0.6) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA12',20,100,0.6) ")


                ' 07BA13, 07BA14 and 07BA16 use the 0.6/0.8 pair; 07BA15 and 07BA17 go back to
                ' 0.2/0.4.
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA13',0,2,0.6) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA13',2,6,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA13',6,15,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA13',15,20,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA13',20,100,0.8) ")

                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA14',0,2,0.6) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA14',2,6,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA14',6,15,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA14',15,20,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA14',20,100,0.8) ")

                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA15',0,2,0.2) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA15',2,6,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA15',6,15,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA15',15,20,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA15',20,100,0.4) ")

                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA16',0,2,0.6) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA16',2,6,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA16',6,15,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA16',15,20,0.8) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA16',20,100,0.8) ")

                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA17',0,2,0.2) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA17',2,6,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA17',6,15,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA17',15,20,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA17',20,100,0.4) ")

                ' 07BA18 is skipped. It was not in the delete list and gets no new rows, so any
                ' forestales rows it already has stay as they are. 07BA19 to 07BA22 all use the
                ' lowest pair, 0.1/0.3.
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA19',0,2,0.1) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA19',2,6,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA19',6,15,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA19',15,20,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA19',20,100,0.3) ")

                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA20',0,2,0.1) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA20',2,6,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA20',6,15,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA20',15,20,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA20',20,100,0.3) ")


                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA21',0,2,0.1) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA21',2,6,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA21',6,15,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA21',15,20,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA21',20,100,0.3) ")

                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA22',0,2,0.1) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA22',2,6,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA22',6,15,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA22',15,20,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA22',20,100,0.3) ")

                ' 07BA24 to 07BA31 match the '07BA' types added to TIPO_CULTIVO at the start. Of
                ' these, 07BA24, 07BA25 and 07BA28 use 0.2/0.4 and the rest use 0.1/0.3; 07BA23 is
                ' neither deleted nor written.
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA24',0,2,0.2) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA24',2,6,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA24',6,15,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA24',15,20,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA24',20,100,0.4) ")

                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA25',0,2,0.2) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA25',2,6,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA25',6,15,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA25',15,20,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA25',20,100,0.4) ")

                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA26',0,2,0.1) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA26',2,6,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA26',6,15,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA26',15,20,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA26',20,100,0.3) ")

                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA27',0,2,0.1) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA27',2,6,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA27',6,15,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA27',15,20,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA27',20,100,0.3) ")


                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA28',0,2,0.2) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA28',2,6,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA28',6,15,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA28',15,20,0.4) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA28',20,100,0.4) ")

                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA29',0,2,0.1) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA29',2,6,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA29',6,15,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA29',15,20,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA29',20,100,0.3) ")

                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA30',0,2,0.1) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA30',2,6,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA30',6,15,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA30',15,20,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA30',20,100,0.3) ")

                ' Final insert group. Nothing checks the inserts, and later calls judge
                ' completeness only by the conserv_cultivos count and the 03BA01 probe. A
                ' forestales failure after conserv_cultivos is full is therefore not retried.
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA31',0,2,0.1) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA31',2,6,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA31',6,15,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA31',15,20,0.3) ")
                Mretorno = Datos.EjecutaNonQuery("insert into forestales values ('07BA31',20,100,0.3) ")

            End If

        Catch ex As Exception
        End Try
    End Sub
#End Region
End Class
