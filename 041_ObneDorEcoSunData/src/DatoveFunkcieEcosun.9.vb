' Fills the movement-type code list (tTypPohybu) with a fixed set of rows, and attaches to most
' external and invoice-related rows the VAT-performance codes (tDphPlnenie) they are linked to.
' VytvorTypPohybu runs one long fixed sequence of calls. PridajRiadok adds a row by its Kod.
' PridajEnum then sets that row's Tpoh value, and usually its PV value, by the same Kod string.
' PridajDphPlnenie links the Kod to one VAT code under a literal GUID string. Rows go through a
' TabulkaCiselnika on one unit of work, while the VAT links go through two XPCollectionSun
' collections bound to a second unit of work, which is disposed just before the first. Kod values
' are grouped in hundreds: receipts, issues, advance invoices, orders and price offers, followed
' by single inventory, service and production rows.
Imports DevExpress.Xpo
Imports DevExpress.Data
Imports System
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class DatoveFunkcieEcosun

#Region "Typy pohybov"
    ''' <summary>
    ''' Builds the whole table in one pass. lAplikaciaData goes to both units of work, to the table
    ''' and to every PridajDphPlnenie call, so all rows and links are created against the same
    ''' application data. The Kod string is the only thing that ties a PridajEnum or
    ''' PridajDphPlnenie call to its row. It must therefore be typed identically in all three kinds
    ''' of call, and the compiler cannot catch a mismatch such as "115" written as "151".
    ''' </summary>
    Public Shared Sub VytvorTypPohybu(ByVal lAplikaciaData As AplikaciaData, ByVal naplnenieCiselnikov As eNaplnenieCiselnikov)
        ' lUnitOfWork belongs to this Using block and is disposed at End Using. That happens after
        ' loUnitOfWork has already been disposed explicitly as the last step inside the block.
        Using lUnitOfWork As New UnitOfWorkEcoSun(lAplikaciaData)
            Dim lNaplnitDemoCiselniky As Boolean = True
            ' The column array fixes the order of the three strings that every PridajRiadok call
            ' passes: Kod, then Nazov, then PIOP as the text "True" or "False".
            ' GetType(tTypPohybu) names the persistent class the rows belong to. The table works
            ' on lUnitOfWork, not on the second unit of work created next.
            Dim lTabulka As New TabulkaCiselnika(lAplikaciaData, True, {"Kod", "Nazov", "PIOP"}, GetType(tTypPohybu), lUnitOfWork)
            ' A second unit of work, separate from lUnitOfWork. The two collections below are
            ' bound to it, so the VAT links are handled in a different unit of work from the rows
            ' added through lTabulka. It is not covered by a Using block and is disposed by hand
            ' at the end of the sequence.
            Dim loUnitOfWork As New UnitOfWorkEcoSun(lAplikaciaData)
            ' Collection of tDphPlnenie records, passed as the first argument to every
            ' PridajDphPlnenie call in this method.
            Dim lTabulkaTypFaktury As New XPCollectionSun(Of tDphPlnenie)(loUnitOfWork)
            ' Movement types as seen through the second unit of work. PridajDphPlnenie receives
            ' this collection together with the Kod string, never lTabulka itself, so a link
            ' reaches its movement type only through the code text.
            Dim TabulkaPohybu As New XPCollectionSun(Of tTypPohybu)(loUnitOfWork)

            '100 - 199 Prijem
            lTabulka.PridajRiadok({"100", "Príjem externý", "False"})
            ' Every PridajEnum call in this method comes after the PridajRiadok for its Kod. Tpoh
            ' and PV are set in separate calls, and row 100 ends up with Tpoh 100 and PV 100.
            lTabulka.PridajEnum("100", "Tpoh", 100)
            lTabulka.PridajEnum("100", "PV", 100)
            ' One PridajDphPlnenie call is made for each VAT code linked to a row. Each call
            ' passes the movement Kod, the VAT code and a GUID literal in braces, so row 100 with
            ' six calls gets six links. Rows 101, 102, 105 and 300 use the same six codes, and row
            ' 450 uses them in a different order.
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "100", "PT01", "{99904934-4456-4c6f-bee2-82c82c71c9eb}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "100", "PT02", "{056f1729-2c03-43fb-80c8-3c62d9f0b12b}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "100", "DO01", "{4f2710d5-8039-4daa-a62a-40052f25df66}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "100", "DO02", "{e9c755bf-61e8-438d-b59c-c334ad091287}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "100", "UDIM", "{52c486f3-f568-4eb1-a5da-94c0be6130f5}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "100", "N02", "{739df971-e890-4807-8475-c279ead5d482}")

            ' Same Tpoh, PV and VAT code set as row 100. None of its GUID strings repeats one of
            ' row 100's, so each link carries its own identifier even when the code pair looks
            ' alike.
            lTabulka.PridajRiadok({"101", "Príjem externý na zberny DL", "False"})
            lTabulka.PridajEnum("101", "Tpoh", 100)
            lTabulka.PridajEnum("101", "PV", 100)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "101", "PT01", "{e00dfeda-b291-4cab-a3a1-fe601adb0952}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "101", "PT02", "{e5e43cf7-f874-48cd-a7f2-ca4aeb5a1ec7}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "101", "DO01", "{17a35583-1ad5-4077-8d9e-06f7c6764d78}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "101", "DO02", "{412d2689-c68f-4cb0-b955-3d7b239277b6}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "101", "UDIM", "{93f5b506-cff0-4a02-b02a-ad7c357298e9}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "101", "N02", "{38a180cf-d7c3-4dd2-ad9c-38aba2382a8a}")

            ' Third row of the domestic external receipt pattern: Tpoh 100, PV 100, and PT01,
            ' PT02, DO01, DO02, UDIM and N02 with fresh GUID strings.
            lTabulka.PridajRiadok({"102", "Príjem externý na paragón", "False"})
            lTabulka.PridajEnum("102", "Tpoh", 100)
            lTabulka.PridajEnum("102", "PV", 100)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "102", "PT01", "{37b84736-9c73-44f0-8f81-1269ebf342bf}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "102", "PT02", "{14af8757-0ede-4ffd-b11d-48a07e808d87}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "102", "DO01", "{dba27e99-588f-4f6b-b32f-2647cbd92288}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "102", "DO02", "{b3861bfb-5a87-4bb4-8af4-8cf5043ed859}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "102", "UDIM", "{9ea018c7-b299-4c3d-8c08-d38f2c90c5f4}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "102", "N02", "{66f4a5d4-da61-4470-9c3d-610e29fe73b4}")

            ' Last row with the plain domestic receipt set. The EU and non-EU receipt rows that
            ' follow replace PT/DO/UDIM with other code families but keep N02.
            lTabulka.PridajRiadok({"105", "Príjem externý komis", "False"})
            lTabulka.PridajEnum("105", "Tpoh", 100)
            lTabulka.PridajEnum("105", "PV", 100)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "105", "PT01", "{0f9db000-e6a8-4ba0-a301-1cba2a257fe6}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "105", "PT02", "{8fc611c7-465b-485b-b54e-5ef63add543c}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "105", "DO01", "{fe4d0274-b637-4379-a92c-202d66381e6b}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "105", "DO02", "{0f9c2b3d-346e-4bbc-a0de-7edcddaab6c6}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "105", "UDIM", "{816dc147-c810-4067-a138-94d74ef5fe2a}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "105", "N02", "{e300eb16-3243-48fb-8572-671a86432ed4}")

            ' EU receipt row. It replaces the domestic PT, DO and UDIM codes with PEU01 to PEU04,
            ' adds PTK01 and PTK02, and keeps N02, seven links in total. Advance-invoice row 315
            ' and order row 465 link exactly these seven codes.
            lTabulka.PridajRiadok({"115", "Príjem externý z EÚ", "False"})
            lTabulka.PridajEnum("115", "Tpoh", 100)
            lTabulka.PridajEnum("115", "PV", 100)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "115", "PEU01", "{5ebe7f60-1435-4c94-ab9d-f9a1a785ba0c}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "115", "PEU02", "{762827ea-37fa-4d9d-a4cd-dd662a2dbf9d}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "115", "PEU03", "{56aae0c6-1d7a-4644-8e4a-cc0c36b1ae2b}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "115", "PEU04", "{ee5548bc-e60b-4083-92cb-8a55f1b2198d}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "115", "N02", "{7ebd9dc3-ae94-4508-8926-a06f7cdd2092}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "115", "PTK01", "{710048db-2fc5-4ba3-bef9-2c41c45fda0e}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "115", "PTK02", "{7471849c-75a1-48f9-9979-e890cd66ad5a}")

            ' Triangular-trade receipt: TO02, PEU05, PEU06 and N02. TO02 appears only on
            ' receipt-side rows 116, 316 and 466, and all three link the same four codes.
            lTabulka.PridajRiadok({"116", "Príjem externý z EÚ (trojstranný obchod)", "False"})
            lTabulka.PridajEnum("116", "Tpoh", 100)
            lTabulka.PridajEnum("116", "PV", 100)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "116", "TO02", "{8d91d789-c45d-4b99-867e-7aa5621723ee}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "116", "PEU05", "{e311d53c-5998-4006-928e-49c1536721e2}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "116", "PEU06", "{e2a9b1a1-c9e8-4696-878c-ed2ec9cf1836}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "116", "N02", "{56478eae-e63d-4789-b90b-8be1ed7bae58}")

            ' Non-EU receipt row with eight links. D03, D04 and D05 are linked here and on no
            ' other row. Rows 317 and 467 instead combine PSL01, PSL02, PTK01 to PTK04 and N02.
            lTabulka.PridajRiadok({"117", "Príjem externý z krajín mimo EÚ", "False"})
            lTabulka.PridajEnum("117", "Tpoh", 100)
            lTabulka.PridajEnum("117", "PV", 100)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "117", "PSL01", "{172f6815-9cb2-46db-93d5-52cb40984163}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "117", "PSL02", "{239f686e-a5dc-44b7-ad1d-8f06688a4f92}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "117", "PTK01", "{b16fac56-bc9f-47ab-8716-d09f8696eb2b}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "117", "PTK02", "{9d18c9ad-9431-48c9-ba76-af4398e671cc}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "117", "N02", "{c52ef08e-7515-4bbe-98bc-9ed7e457fee4}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "117", "D03", "{a2585c63-1f3e-4a5a-8f4d-66cbf79f996c}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "117", "D04", "{bb2bbbf5-8942-4bc7-a918-8e08a0d4bfae}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "117", "D05", "{81e4d818-7d78-4f81-bd0e-baa093965a4c}")

            'tuzemske samozdanenie
            lTabulka.PridajRiadok({"118", "Príjem externý tuzemské samozdanenie", "False"})
            lTabulka.PridajEnum("118", "Tpoh", 100)
            ' This row keeps Tpoh 100 like the other external receipts but takes PV 200, the value
            ' the issue-side rows carry. It is the one receipt row where PV does not equal Tpoh,
            ' so PV cannot be derived from Tpoh and must be set explicitly.
            lTabulka.PridajEnum("118", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "118", "PTK01", "{e27e1956-849c-4112-9f15-8de3c2617da1}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "118", "PTK02", "{A47D7954-DF64-4364-8847-5780794D9C10}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "118", "PT02", "{0468288E-3AB3-4FAB-8A75-DDD4001E1009}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "118", "N02", "{5c7d32b1-1e0a-4a2b-8bfb-fb6be3afbf81}")

            ' Customs-document receipt. It links only PT01, PT02 and N02, a subset of the domestic
            ' receipt set, and has no DO or UDIM codes.
            lTabulka.PridajRiadok({"130", "JCD - príjem z colnice", "False"})
            lTabulka.PridajEnum("130", "Tpoh", 100)
            lTabulka.PridajEnum("130", "PV", 100)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "130", "PT01", "{8725EC11-780F-49E7-A0B4-321602823ACC}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "130", "PT02", "{435F103B-8424-4B66-A6DF-9E7E7F8671AA}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "130", "N02", "{C40F0B12-573C-4EED-88DF-90718FC31890}")

            ' Internal receipts 150 to 156 set only Tpoh 150. They get no PV and no VAT links, so
            ' nothing in the VAT part of this method refers to them.
            lTabulka.PridajRiadok({"150", "Príjem interný", "False"})
            lTabulka.PridajEnum("150", "Tpoh", 150)
            ' Rows 151 and 152 are the only rows in the whole table whose third column is "True".
            ' Every other PridajRiadok passes "False".
            lTabulka.PridajRiadok({"151", "Príjem interný ovplyvňujúci priemernú cenu", "True"})
            lTabulka.PridajEnum("151", "Tpoh", 150)
            lTabulka.PridajRiadok({"152", "Príjem interný - z výroby", "True"})
            lTabulka.PridajEnum("152", "Tpoh", 150)
            ' Unlike the neighbouring rows, the value returned by PridajRiadok is kept in a local
            ' here. The transfer-out row 253 does the same.
            Dim pohybPrevodSkladu153 = lTabulka.PridajRiadok({"153", "Príjem interný - prevod z iného skladu", "False"})
            lTabulka.PridajEnum("153", "Tpoh", 150)
            lTabulka.PridajRiadok({"154", "Príjem interný - zápožička", "False"})
            lTabulka.PridajEnum("154", "Tpoh", 150)
            lTabulka.PridajRiadok({"155", "Príjem interný - vrátenie zápožičky", "False"})
            lTabulka.PridajEnum("155", "Tpoh", 150)
            lTabulka.PridajRiadok({"156", "Príjem interný - príjem na predstaviteľa", "False"})
            lTabulka.PridajEnum("156", "Tpoh", 150)

            ' External issues 200 to 205 share Tpoh 200, PV 200 and seven codes: ZR01, VT01 to
            ' VT05 and N01. On the issue side N01 takes the place that N02 holds on receipt rows.
            lTabulka.PridajRiadok({"200", "Výdaj externý", "False"})
            lTabulka.PridajEnum("200", "Tpoh", 200)
            lTabulka.PridajEnum("200", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "200", "ZR01", "{7e282350-2a2d-4815-95fa-12156a32992d}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "200", "VT01", "{1ebe2ff2-793a-4d49-b388-7a4d27e635fd}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "200", "VT02", "{bcfdb4af-7683-4f3f-8b27-6e4bbba6b1c7}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "200", "VT03", "{5d338453-f104-4c37-ba72-bcd9da5cd4ae}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "200", "VT04", "{16660784-0ff9-4784-86f4-5f33ae714802}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "200", "VT05", "{f9f6832e-35cb-4bb4-a364-8a2cb27df769}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "200", "N01", "{2742ccf1-f6a9-4b00-9ba7-f300d3b61ced}")

            ' Same Tpoh, PV and seven VAT codes as row 200, each with its own GUID string.
            lTabulka.PridajRiadok({"201", "Výdaj externý zberný dodací list", "False"})
            lTabulka.PridajEnum("201", "Tpoh", 200)
            lTabulka.PridajEnum("201", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "201", "ZR01", "{9934444b-3dbf-4291-b597-1a3998b644b0}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "201", "VT01", "{1e41ff40-a88d-4942-abbe-938204c03302}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "201", "VT02", "{f55fc2a4-b558-492e-907b-f6339b2c46cb}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "201", "VT03", "{5dc10f37-efb6-49d7-9976-9667879d8fd8}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "201", "VT04", "{fd4bdaf7-6600-4864-9e95-5976a8e34ff5}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "201", "VT05", "{e0f13a10-48ac-469c-bac9-5706d8ded1a4}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "201", "N01", "{cd40dc8a-675f-4862-9d03-d854ebd9b84b}")

            ' Continues the 200 pattern: ZR01, VT01 to VT05 and N01, Tpoh 200, PV 200.
            lTabulka.PridajRiadok({"202", "Výdaj externý - predaj na paragón cez SHOP", "False"})
            lTabulka.PridajEnum("202", "Tpoh", 200)
            lTabulka.PridajEnum("202", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "202", "ZR01", "{6acba040-97f8-4986-b462-ca361c2f22e9}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "202", "VT01", "{e1021ebd-1c5d-4189-a594-d94d15b0aa05}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "202", "VT02", "{e5ede0b7-43ca-48db-a31e-a1b36b02d2dd}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "202", "VT03", "{d7daf6a1-3fb5-4cbf-bae8-080149574bb8}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "202", "VT04", "{5a50461b-e2ac-487d-b642-27b04569dda2}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "202", "VT05", "{bbc0f144-7893-47f5-9c39-3ae55ab7cef0}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "202", "N01", "{496b6cd6-fea7-4351-8854-771533777b6b}")

            ' Same seven-code issue set as row 200.
            lTabulka.PridajRiadok({"203", "Výdaj externý - uzávierka z registračnej pokladnice", "False"})
            lTabulka.PridajEnum("203", "Tpoh", 200)
            lTabulka.PridajEnum("203", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "203", "ZR01", "{decfaf67-63e1-4847-9cfa-dc9fb75d13b3}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "203", "VT01", "{30358c88-95b2-424c-b3f7-b5827e8af866}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "203", "VT02", "{4424d56d-e91a-4707-8e1d-0f273e30019b}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "203", "VT03", "{ee918491-f47c-4cf9-806b-1e6df9412546}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "203", "VT04", "{a091ccf1-e85d-4fea-a132-dee007e285ac}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "203", "VT05", "{ef71aaf6-db7d-4925-af56-7d4628556a00}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "203", "N01", "{209a9f2c-bae5-469b-b619-08b201a7f0e1}")

            ' Same seven-code issue set as row 200.
            lTabulka.PridajRiadok({"204", "Výdaj externý - uzávierka SHOP", "False"})
            lTabulka.PridajEnum("204", "Tpoh", 200)
            lTabulka.PridajEnum("204", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "204", "ZR01", "{d3c62174-3fd6-43fc-a0b2-fae88ec0cb56}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "204", "VT01", "{d0fa757f-484c-4b81-945a-0d97f2c48630}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "204", "VT02", "{c43f1380-e102-4764-b9cb-879acf415bb7}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "204", "VT03", "{b02f0045-ec34-4060-89d4-a9bf2ba1b787}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "204", "VT04", "{d070145c-3a4c-4a5c-a9b9-25ea8be0f560}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "204", "VT05", "{a1bc51b1-894d-458b-8d8a-6eb3d11fb4b0}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "204", "N01", "{f11ec75e-057f-4723-94a4-d57f616ecd8e}")

            ' Last row using the plain seven-code issue set. The EU, non-EU and reverse-charge
            ' issue rows after it use different code families.
            lTabulka.PridajRiadok({"205", "Výdaj externý komis", "False"})
            lTabulka.PridajEnum("205", "Tpoh", 200)
            lTabulka.PridajEnum("205", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "205", "ZR01", "{eb6f8cb8-0b1d-4f8d-a910-79abbd9d002a}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "205", "VT01", "{ce39e336-f3e9-4ffb-8b56-e047905443be}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "205", "VT02", "{0190d108-fe52-4e72-8aed-da863f1d178b}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "205", "VT03", "{ca57c0d7-c6e6-458c-a544-bf81c6cadb60}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "205", "VT04", "{9fa06512-d846-4623-9f43-dbe485d4ca2e}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "205", "VT05", "{e0ed5fd7-88c7-4eef-80a5-c657660e42cc}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "205", "N01", "{d4865052-1421-4308-89e6-29e20d2c463b}")

            ' EU issue row with the most links in the method, fourteen: VEU01 to VEU07, VZ01 to
            ' VZ04, N01, VT06 and VEU09. VEU09 is linked on no other row, and VT06 appears only on
            ' rows 215, 216 and 217.
            lTabulka.PridajRiadok({"215", "Výdaj externý do EÚ", "False"})
            lTabulka.PridajEnum("215", "Tpoh", 200)
            lTabulka.PridajEnum("215", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "215", "VEU01", "{03c3812b-f312-40b1-ab53-2804e8c9e578}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "215", "VEU02", "{6830fa5b-c5b8-4155-b79d-1b5153afab5d}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "215", "VEU03", "{211ecf62-d8b5-4658-8205-67406f81cc08}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "215", "VEU04", "{4867606f-d758-4fb2-8153-d113ef6a47b1}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "215", "VEU05", "{73a6d63a-1228-4cce-9d52-53743bce602f}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "215", "VEU06", "{568574db-93bc-48c9-bb54-88436b83a46a}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "215", "VEU07", "{8ea4d65b-15e7-4886-ad32-199a88849c84}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "215", "VZ01", "{687fcd2e-5e02-40e5-b665-9138752760c4}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "215", "VZ02", "{7cdfa0e5-ea3a-4c2e-a314-d292c5ee0b0a}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "215", "VZ03", "{18cf74a3-c28e-4987-a04b-4bdf552567e5}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "215", "VZ04", "{7d7c6504-e081-4187-8e87-cafe045093af}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "215", "N01", "{27041472-2aa4-4836-99c8-d67a0c81de73}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "215", "VT06", "{d0b4d7fb-356b-42e6-9d81-67e59c2ee043}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "215", "VEU09", "{d8b7ce3a-7aa1-42fb-bb1a-ae39360fc466}")

            ' Triangular-trade issue linking TO01, N01 and VT06. TO01 is linked only on issue-side
            ' rows 216, 366, 416 and 516.
            lTabulka.PridajRiadok({"216", "Výdaj externý do EÚ trojstranný obchod", "False"})
            lTabulka.PridajEnum("216", "Tpoh", 200)
            lTabulka.PridajEnum("216", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "216", "TO01", "{d379180e-daf1-46b3-bb46-ca749312dbad}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "216", "N01", "{fc8305e4-d2fb-4e69-8e0b-deaa93e0bd59}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "216", "VT06", "{19810c19-ac30-4d76-891f-6b05f0a101b7}")

            ' Non-EU issue with ten links: VZ01 to VZ04, VTS01 to VTS04, N01 and VT06. Rows 367
            ' and 417 keep the VTS set but link only VZ01 to VZ03, and they have no VT06.
            lTabulka.PridajRiadok({"217", "Výdaj externý do krajiny mimo EÚ", "False"})
            lTabulka.PridajEnum("217", "Tpoh", 200)
            lTabulka.PridajEnum("217", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "217", "VZ01", "{fc0bbe35-d4d6-47a9-bbd9-0de8c57540d2}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "217", "VZ02", "{f0bda8d3-570d-43a4-bbe7-2cae8c7d9f66}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "217", "VZ03", "{35f4aabf-b0ee-4c86-bbfa-f6be0f859c48}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "217", "VZ04", "{a000db72-72b5-499f-8ad7-394f22df5b99}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "217", "VTS01", "{2a26f1e5-8040-482b-8bbe-f4ab9e1925be}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "217", "VTS02", "{6b5dbf89-dae8-4226-8148-795e791a0411}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "217", "VTS03", "{0914b18b-eef9-473e-b8f1-66059e535732}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "217", "VTS04", "{5545493b-ceac-4ad9-ba3f-75b26b013f30}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "217", "N01", "{8cd7a640-251f-48c1-ad71-f2664bd6abfe}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "217", "VT06", "{bedc8c46-72be-4e7f-9823-70dc7b1aaa44}")

            ' Domestic reverse-charge issue with eight links: TSP01, VT01 to VT05, N01 and N03.
            ' TSP01 is linked only here and on rows 368 and 418. N03 is linked on those three rows
            ' and on row 518.
            lTabulka.PridajRiadok({"218", "Výdaj externý tuzemský prenos daňovej povinnosti", "False"})
            lTabulka.PridajEnum("218", "Tpoh", 200)
            lTabulka.PridajEnum("218", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "218", "TSP01", "{25679511-5428-4aee-a3a5-b4ee2d43479c}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "218", "VT01", "{06172ce6-7bdb-4681-86ab-277f4ba87116}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "218", "VT02", "{277a5e40-b9a3-4ea2-82d9-569994873293}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "218", "VT03", "{70947e69-4235-4373-9b56-0dc89c8efb73}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "218", "VT04", "{d6e1b641-c640-4615-8527-c31ce9baddb7}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "218", "VT05", "{fdf6abda-1b01-4a45-94e0-a90610cfde31}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "218", "N01", "{af01d993-b200-4976-afa1-5106a3aac260}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "218", "N03", "{af903033-eafb-4028-ad0d-70ea6a5282b0}")

            ' One-stop-shop issue linking only N01 and VEU08. Rows 369, 419 and 519 link the same
            ' pair.
            lTabulka.PridajRiadok({"219", "Výdaj externý One stop shop", "False"})
            lTabulka.PridajEnum("219", "Tpoh", 200)
            lTabulka.PridajEnum("219", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "219", "N01", "{c88ab07d-ab88-4530-b3d6-c8936582a39b}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "219", "VEU08", "{b15b784a-99f2-4625-a187-d158491606f5}")

            ' Internal issues 250 to 257 mirror the internal receipts. They set only Tpoh 250,
            ' with no PV and no VAT links. Row 257 has no receipt counterpart in the 150 block.
            lTabulka.PridajRiadok({"250", "Výdaj interný", "False"})
            lTabulka.PridajEnum("250", "Tpoh", 250)
            lTabulka.PridajRiadok({"251", "Výdaj zámeny", "False"})
            lTabulka.PridajEnum("251", "Tpoh", 250)
            lTabulka.PridajRiadok({"252", "Výdaj interný - spotreba vo výrobe", "False"})
            lTabulka.PridajEnum("252", "Tpoh", 250)
            Dim pohybPrevodSkladu253 = lTabulka.PridajRiadok({"253", "Výdaj interný - prevod do iného skladu", "False"})
            lTabulka.PridajEnum("253", "Tpoh", 250)
            lTabulka.PridajRiadok({"254", "Výdaj interný - zápožička", "False"})
            lTabulka.PridajEnum("254", "Tpoh", 250)
            lTabulka.PridajRiadok({"255", "Výdaj interný - vrátenie zápožičky", "False"})
            lTabulka.PridajEnum("255", "Tpoh", 250)
            lTabulka.PridajRiadok({"256", "Výdaj interný - výdaj na predstaviteľa", "False"})
            lTabulka.PridajEnum("256", "Tpoh", 250)
            lTabulka.PridajRiadok({"257", "Výdaj interný - výdaj s rozpadom podľa komponentára", "False"})
            lTabulka.PridajEnum("257", "Tpoh", 250)


            ' Received advance invoices begin here. Tpoh 300 groups them, and PV 100 places them
            ' on the receipt side, so a row's block and its side are carried by two separate
            ' values.
            lTabulka.PridajRiadok({"300", "Preddavkové faktúry prijaté tuzemské", "False"})
            lTabulka.PridajEnum("300", "Tpoh", 300)
            lTabulka.PridajEnum("300", "PV", 100)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "300", "PT01", "{b84f2c5d-78c5-4d1f-94ba-d538c2e3f396}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "300", "PT02", "{48b15b2e-5ef3-4ba9-8c32-37ba734a36e3}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "300", "DO01", "{d4799ea2-0ee8-41d9-91c2-410a9d570257}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "300", "DO02", "{8635089b-766e-44c1-90ce-a49f5cebb36b}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "300", "UDIM", "{103df3cc-739a-4d48-bc06-23fd972eeaf3}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "300", "N02", "{3e6cfa87-4e1b-4036-8a91-40aa8a36b9e6}")

            ' Tpoh 300 with PV 100, plus the seven EU receipt codes of row 115 in a different
            ' order.
            lTabulka.PridajRiadok({"315", "Preddavkové faktúry došlé z EÚ samozdanenie", "False"})
            lTabulka.PridajEnum("315", "Tpoh", 300)
            lTabulka.PridajEnum("315", "PV", 100)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "315", "PEU01", "{e4ffc54a-86d2-49ee-8a7d-7c237dfeb481}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "315", "PEU02", "{b21e56f6-d624-408a-bbb5-30225685335d}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "315", "N02", "{978befd5-5fce-4c8a-8318-3bc39f6812aa}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "315", "PEU03", "{6af4fa60-7d8a-47fa-b92c-c1e1379cf6ba}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "315", "PEU04", "{05325b8d-5d44-45f3-9eb1-bf1c071425a8}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "315", "PTK01", "{2df07a55-cfa9-4451-b7e0-310243c6fd6d}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "315", "PTK02", "{8cccc1f6-d222-4ea6-8e4f-a66d2395183c}")

            ' Linked to TO02, PEU05, PEU06 and N02, the same set as rows 116 and 466.
            lTabulka.PridajRiadok({"316", "Preddavkové faktúry došlé trojstranný obchod", "False"})
            lTabulka.PridajEnum("316", "Tpoh", 300)
            lTabulka.PridajEnum("316", "PV", 100)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "316", "TO02", "{2dffb5ea-f50a-416d-b7ed-53720d676539}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "316", "PEU05", "{5d2b4012-1f3d-4ed4-ae86-d6326e674add}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "316", "PEU06", "{52705e65-a622-45bf-baed-1eb2885e1f86}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "316", "N02", "{919e443d-c4e4-48d5-8b90-5535cd96b381}")

            ' Seven links: PSL01, PSL02, PTK01 to PTK04 and N02. Row 467 repeats this set, and
            ' receipt row 117 differs by having no PTK03 or PTK04 but D03 to D05 instead.
            lTabulka.PridajRiadok({"317", "Preddavkové faktúry došlé z krajín mimo EÚ", "False"})
            lTabulka.PridajEnum("317", "Tpoh", 300)
            lTabulka.PridajEnum("317", "PV", 100)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "317", "PSL01", "{3da51a3f-486b-4f94-bea5-c2cb911fdf5b}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "317", "PSL02", "{ff19d377-fc74-4632-8198-5d034926a502}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "317", "PTK01", "{36a9ffbd-d330-4742-a529-fcd7250b103e}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "317", "PTK02", "{355ad187-0a99-4acb-b7d6-0b5585c779b5}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "317", "PTK03", "{ff755baf-39dc-46dc-b2f1-439f10909ccd}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "317", "PTK04", "{93a1f131-3e80-41be-817b-ab0e69a43a01}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "317", "N02", "{044af722-a66d-47e1-8a47-c677f318480f}")

            ' Links only PTK01, PTK02 and N02. Self-assessment rows 118 and 468 also link PT02.
            lTabulka.PridajRiadok({"318", "Preddavkové faktúry došlé tuzemské samozdanenie", "False"})
            lTabulka.PridajEnum("318", "Tpoh", 300)
            lTabulka.PridajEnum("318", "PV", 100)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "318", "PTK01", "{dc15fc29-f7db-4cdb-8270-593a4a404d6e}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "318", "PTK02", "{84a50c2f-4c0b-4a1d-901a-8c1c80f07f6f}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "318", "N02", "{26d34970-b37a-4646-aacc-bf7d538cb85f}")

            ' Issued advance invoices: Tpoh 350 with PV 200. The domestic row takes row 200's VT01
            ' to VT05 and N01 but not ZR01, six links in all.
            lTabulka.PridajRiadok({"350", "Preddavkové faktúry vystavené tuzemské", "False"})
            lTabulka.PridajEnum("350", "Tpoh", 350)
            lTabulka.PridajEnum("350", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "350", "VT01", "{d99bbab3-cdfd-453e-a9a4-da4d7e9d835b}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "350", "VT02", "{92bcdf93-d244-4b69-af5a-7b63cff91b2d}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "350", "VT03", "{cf543f68-1964-42ed-b259-ccd564f0d485}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "350", "VT04", "{97184a9e-6165-4877-b7de-f9dfdccdcd1e}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "350", "VT05", "{0de2f07c-1d7e-40b4-908d-b8d0c848ee5c}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "350", "N01", "{f9874ea6-f23d-4de4-baa1-6b40ffa8217e}")

            ' Links VEU01, VEU03, VEU05, VEU07, VZ01, VZ02 and N01. Order row 415 links the same
            ' seven plus VEU02.
            lTabulka.PridajRiadok({"365", "Preddavkové faktúry vystavené do EÚ prenos daňovej povinnosti", "False"})
            lTabulka.PridajEnum("365", "Tpoh", 350)
            lTabulka.PridajEnum("365", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "365", "VEU01", "{ab78c79b-fe6d-49f2-a2d9-f796e7348fa2}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "365", "VEU03", "{7fe477e3-d44c-493d-8a94-185d0058a372}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "365", "VEU05", "{9b4a84d0-db16-4b0a-bba9-a1d97e7e5b49}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "365", "VEU07", "{32ca920b-0d53-4b5c-b314-41ece275561e}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "365", "VZ01", "{11902121-dc42-4bf3-b174-59ed2515f8d3}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "365", "VZ02", "{7b0cb505-f610-4b53-8cba-77ed7ef5166f}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "365", "N01", "{fa1ea849-bd20-445d-a9ce-093b47bbe37e}")

            ' Links TO01 and N01 only. Unlike issue row 216, it has no VT06.
            lTabulka.PridajRiadok({"366", "Preddavkové faktúry vystavené trojstranný obchod", "False"})
            lTabulka.PridajEnum("366", "Tpoh", 350)
            lTabulka.PridajEnum("366", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "366", "TO01", "{441a1e29-3baf-4fa4-82a2-3d2a24d6d839}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "366", "N01", "{56cbd06c-ee54-43d6-9dff-3b6ce7f2483d}")

            ' Same eight codes as order row 417: VZ01 to VZ03, VTS01 to VTS04 and N01.
            lTabulka.PridajRiadok({"367", "Preddavkové faktúry vystavené do krajín mimo EÚ", "False"})
            lTabulka.PridajEnum("367", "Tpoh", 350)
            lTabulka.PridajEnum("367", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "367", "VZ01", "{9e5b06e8-eb5a-4272-a86c-b9da60e43aed}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "367", "VZ02", "{d4d18332-0d54-4775-9d08-a1560fbe05f9}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "367", "VZ03", "{ff417df8-557a-4a10-8c97-6160364a9c2b}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "367", "VTS01", "{7badc920-bca6-4c28-bb16-c670795ed373}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "367", "VTS02", "{ddfd1c18-6002-4b28-8bfe-d2e24fa27c6a}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "367", "VTS03", "{a13b21e7-8a6c-4cb2-8752-5899f7d9ce0b}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "367", "VTS04", "{674df5c3-6db4-40e6-bfa1-211b1c633da8}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "367", "N01", "{e3a098f2-3298-4b8b-8426-6a020524c2c8}")

            ' Same eight codes as issue row 218: TSP01, VT01 to VT05, N01 and N03.
            lTabulka.PridajRiadok({"368", "Preddavkové faktúry vystavené tuzemské prenos daňovej povinnosti", "False"})
            lTabulka.PridajEnum("368", "Tpoh", 350)
            lTabulka.PridajEnum("368", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "368", "TSP01", "{20eefb70-d59c-4a42-9bfa-0243eb2f4ba3}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "368", "VT01", "{0634ce57-3463-415a-a71e-edec09d96fbb}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "368", "VT02", "{7b863c2c-8c72-42d0-80d9-a4ff56fda9db}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "368", "VT03", "{0c06ccdf-994c-4725-b8b3-ad9509f8e022}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "368", "VT04", "{97adb1cb-7b07-4065-b11a-1646e4a64a11}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "368", "VT05", "{d94a7424-fe53-468f-9aa3-5198334055c3}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "368", "N01", "{5d0d13f4-710c-41e0-b2fd-c28d2dae701d}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "368", "N03", "{5f75e40b-28fc-40f8-a9f7-24ea7c92abe0}")

            ' One-stop-shop advance invoice issued, linked to N01 and VEU08 like rows 219, 419 and
            ' 519.
            lTabulka.PridajRiadok({"369", "Preddavkové faktúry vystavené One stop shop", "False"})
            lTabulka.PridajEnum("369", "Tpoh", 350)
            lTabulka.PridajEnum("369", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "369", "N01", "{b06c3ab1-6bdc-44c0-b3fa-9d5c618a462c}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "369", "VEU08", "{0258de41-00f1-4576-9cb9-96074719eabd}")

            ' Orders received and pro-forma invoices issued: Tpoh 400 with PV 200. Rows 400, 425
            ' and 450 call PridajEnum for PV before Tpoh, whereas the other rows set Tpoh first.
            ' Both values still end up on the same Kod.
            lTabulka.PridajRiadok({"400", "Obj.došlé / Predf.vystavené tuzemské", "False"})
            lTabulka.PridajEnum("400", "PV", 200)
            lTabulka.PridajEnum("400", "Tpoh", 400)
            ' Six links: VT01 to VT05 and N01, the same set as advance-invoice row 350.
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "400", "VT01", "{f8dab211-c2c4-4ffc-806e-4bc1577334dc}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "400", "VT02", "{c70f505d-825d-4aa7-9477-1bf3b92a1b58}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "400", "VT03", "{9f9b2739-278b-4f70-b483-3167a3e48d55}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "400", "VT04", "{ae16e5d3-6fd6-4cfd-abed-35e091d2b8e3}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "400", "VT05", "{f5e7832d-972b-4865-900c-144c66628c52}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "400", "N01", "{5b6636d6-20d8-4395-999f-331a050daa3b}")

            ' Eight links: VEU01, VEU02, VEU03, VEU05, VEU07, VZ01, VZ02 and N01. This is row
            ' 365's set plus VEU02.
            lTabulka.PridajRiadok({"415", "Obj.došlé / Predf.vystavené do EÚ prenos daňovej povinnosti", "False"})
            lTabulka.PridajEnum("415", "Tpoh", 400)
            lTabulka.PridajEnum("415", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "415", "VEU01", "{4e47d331-5f84-4cab-8624-19847c4575d3}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "415", "VEU02", "{24e7c453-70f7-4cfd-aa30-f9e9ca2dd0a5}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "415", "VEU03", "{b20d5acb-bbfa-41e1-9869-abd477230dbb}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "415", "VEU05", "{29e7bb85-788a-48cc-8527-3425898fcc38}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "415", "VEU07", "{a2b8d667-b894-4738-bdec-38b62db270de}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "415", "VZ01", "{593d762e-2acf-4f7f-a3bf-5a973a2e8250}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "415", "VZ02", "{31f38a20-1df9-4ebf-8afc-57050db875cf}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "415", "N01", "{7441aae2-f7b0-4aca-bfeb-87a043878f01}")

            ' Links TO01 and N01, matching row 366.
            lTabulka.PridajRiadok({"416", "Obj.došlé / Predf.vystavené trojstranný obchod", "False"})
            lTabulka.PridajEnum("416", "Tpoh", 400)
            lTabulka.PridajEnum("416", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "416", "TO01", "{19ba1cf7-0c31-44c1-92e9-2ec5ee3c7f42}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "416", "N01", "{25e44679-b133-4699-9088-b0a032b13202}")

            ' Same eight codes as row 367: VZ01 to VZ03, VTS01 to VTS04 and N01.
            lTabulka.PridajRiadok({"417", "Obj.došlé / Predf.vystavené do krajín mimo EÚ", "False"})
            lTabulka.PridajEnum("417", "Tpoh", 400)
            lTabulka.PridajEnum("417", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "417", "VZ01", "{6c0eb2eb-a281-4660-b329-5f285d989960}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "417", "VZ02", "{a9419fe5-b48f-4e80-96f7-bb3114c697de}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "417", "VZ03", "{c86916b1-7e28-4445-a44d-47b33992fc52}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "417", "VTS01", "{c46d5582-d3d8-4a74-b068-a6efb35622ee}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "417", "VTS02", "{a62572ba-f0df-44f6-a2cb-c6557015c675}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "417", "VTS03", "{1b433191-edf7-48fc-8fdd-27a9fefc493d}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "417", "VTS04", "{f98823f7-dc24-42b8-9b04-9ba5a51a41d3}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "417", "N01", "{d3d89567-15a0-42ff-8fd8-7b5a3a775d09}")

            ' Same eight codes as rows 218 and 368, listed with TSP01, N01 and N03 first.
            lTabulka.PridajRiadok({"418", "Obj.došlé / Predf.vystavené tuzemské prenos daňovej povinnosti", "False"})
            lTabulka.PridajEnum("418", "Tpoh", 400)
            lTabulka.PridajEnum("418", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "418", "TSP01", "{fbdb76cc-59f0-44dc-b2cc-789be5ab3f79}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "418", "N01", "{eb9886f7-1560-4d53-a675-4f67adcf6c3e}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "418", "N03", "{a443d023-bf50-48ad-bc45-03f8cb65c15a}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "418", "VT01", "{b2c13455-b517-4152-a84a-49ddb9c2a6cc}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "418", "VT02", "{9014b7f4-8826-437a-98c3-b133bad14660}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "418", "VT03", "{78fc75a5-93dd-49c4-a249-2c1429cf1349}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "418", "VT04", "{35c5ae9e-27b4-4b81-8eaf-bb5916eb11d4}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "418", "VT05", "{f0911d53-8b94-4e04-8afa-f048703bafba}")

            ' One-stop-shop order, linked to N01 and VEU08.
            lTabulka.PridajRiadok({"419", "Obj.došlé / Predf.vystavené One stop shop", "False"})
            lTabulka.PridajEnum("419", "Tpoh", 400)
            lTabulka.PridajEnum("419", "PV", 200)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "419", "N01", "{f74e7bd4-b34a-4def-9254-545ff5db32c5}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "419", "VEU08", "{7350fbaa-5933-4e07-b498-ef285f4ebd4e}")

            ' Internal orders received: Tpoh 400 and PV 200 like the rows above. It is the only
            ' Tpoh 400 row with no VAT links.
            lTabulka.PridajRiadok({"425", "Interné objednávky došlé", "False"})
            lTabulka.PridajEnum("425", "PV", 200)
            lTabulka.PridajEnum("425", "Tpoh", 400)

            ' Orders issued and pro-forma invoices received: Tpoh 450 with PV 100. The six links
            ' are the domestic receipt set of row 100 in a different order.
            lTabulka.PridajRiadok({"450", "Obj.vystavené / Predf.došlé tuzemské", "False"})
            lTabulka.PridajEnum("450", "PV", 100)
            lTabulka.PridajEnum("450", "Tpoh", 450)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "450", "PT01", "{fb4ea6ce-a414-47df-ba64-7c9630ff0fad}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "450", "PT02", "{0833d324-dc4b-482e-ae98-8a21c011b8e0}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "450", "N02", "{4f113097-7d60-4586-96ec-9d6dbb7d691c}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "450", "DO01", "{b400845e-aec4-4084-9c48-35af8a008508}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "450", "DO02", "{57a9c440-c8c1-4c00-98c5-c28a6809258d}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "450", "UDIM", "{87db372e-8a25-4d88-be11-8e20d15d519a}")

            ' Seven links, the same set as rows 115 and 315.
            lTabulka.PridajRiadok({"465", "Obj.vystavené / Predf.došlé z EÚ samozdanenie", "False"})
            lTabulka.PridajEnum("465", "Tpoh", 450)
            lTabulka.PridajEnum("465", "PV", 100)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "465", "PEU01", "{960d8885-beea-4ebc-8be9-b1332b8c3deb}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "465", "PEU02", "{8c43587a-472d-4c4d-986e-602314929eb6}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "465", "PEU03", "{351c3bb7-6bb6-41a0-8308-083e98df7c77}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "465", "PEU04", "{0f627069-3e19-4b90-b49a-98bfaee845c9}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "465", "PTK01", "{f5399d0e-f858-4bca-9f8c-0e9d9ef70b75}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "465", "PTK02", "{c730d9cc-9c1e-4f23-8d59-5895c49fbf4b}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "465", "N02", "{21390262-b9ac-42c4-bfe6-f3870faf6a86}")

            ' Links PEU05, PEU06, N02 and TO02, the same four codes as rows 116 and 316.
            lTabulka.PridajRiadok({"466", "Obj.vystavené / Predf.došlé trojstranný obchod", "False"})
            lTabulka.PridajEnum("466", "Tpoh", 450)
            lTabulka.PridajEnum("466", "PV", 100)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "466", "PEU05", "{777097f1-25c1-4ab5-809b-8c229dd944e6}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "466", "PEU06", "{b674c23a-e73c-40c0-8deb-8e85aaf1356a}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "466", "N02", "{45634da1-3fbb-408a-b333-4c6654cc900c}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "466", "TO02", "{712c78e8-3520-4f78-83fa-81de6317b6c7}")

            ' Same seven codes as row 317: PSL01, PSL02, PTK01 to PTK04 and N02.
            lTabulka.PridajRiadok({"467", "Obj.vystavené / Predf.došlé z krajín mimo EÚ", "False"})
            lTabulka.PridajEnum("467", "Tpoh", 450)
            lTabulka.PridajEnum("467", "PV", 100)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "467", "PSL01", "{9941f7ae-d46e-4875-942d-06ab0d6d7cbd}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "467", "PSL02", "{beefeea0-d93b-4d2d-81ae-069f9de9e0d4}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "467", "PTK01", "{4e1dd578-9b52-408f-8d24-3418c9aec471}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "467", "PTK02", "{e5206a60-2296-400c-89ee-74f1692344fc}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "467", "PTK03", "{95576ee6-255c-469a-8ba3-f0a7254fc3f1}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "467", "PTK04", "{9499da68-eef7-495b-825b-075c6038370d}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "467", "N02", "{d594092f-c9e7-47fb-a439-af1507737db3}")

            ' Links PTK01, PTK02, PT02 and N02, the same four codes as row 118.
            lTabulka.PridajRiadok({"468", "Obj.vystavené / Predf.došlé tuzemské samozdanenie", "False"})
            lTabulka.PridajEnum("468", "Tpoh", 450)
            lTabulka.PridajEnum("468", "PV", 100)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "468", "PTK01", "{a3e8884d-1cce-4868-b916-26a2a38aa16c}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "468", "PTK02", "{1b7a4c5c-7278-475e-a09c-8fdcc1e75c1e}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "468", "PT02", "{D6F9CB56-D0A7-467F-BFC7-6CA29F4414B7}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "468", "N02", "{456d3134-06de-450a-88ef-5d881199f5dc}")

            ' Price offers 500 to 519 share Tpoh 500. None of them sets PV, yet each still gets
            ' VAT links. Row 500 links N01 and VT04.
            lTabulka.PridajRiadok({"500", "Cenová ponuka TUZ", "False"})
            lTabulka.PridajEnum("500", "Tpoh", 500)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "500", "N01", "{a3cc884d-1cce-4868-b916-26a2a38aa16c}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "500", "VT04", "{a3de884d-1cce-4868-b916-26a2a38aa16c}")

            ' The one row whose PridajDphPlnenie call comes before its Tpoh PridajEnum. Both calls
            ' use the Kod string "515" after the PridajRiadok for it. It links only VEU02.
            lTabulka.PridajRiadok({"515", "Cenová ponuka do EÚ ", "False"})
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "515", "VEU02", "{a313884d-1cce-4868-b916-26a2a38aa16c}")
            lTabulka.PridajEnum("515", "Tpoh", 500)

            ' Price offer linked only to TO01, matching the TO01 rows 216, 366 and 416.
            lTabulka.PridajRiadok({"516", "Cenová ponuka trojstranný obchod", "False"})
            lTabulka.PridajEnum("516", "Tpoh", 500)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "516", "TO01", "{a348884d-1cce-4868-b916-26a2a38aa16c}")

            ' Price offer linked only to VZ01.
            lTabulka.PridajRiadok({"517", "Cenová ponuka do krajín mimo EÚ", "False"})
            lTabulka.PridajEnum("517", "Tpoh", 500)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "517", "VZ01", "{a395884d-1cce-4868-b916-26a2a38aa16c}")

            ' Links N03 and VT04 but not TSP01, unlike rows 218, 368 and 418, which carry both N03
            ' and TSP01.
            lTabulka.PridajRiadok({"518", "Cenová ponuka prenos daňovej povinnosti", "False"})
            lTabulka.PridajEnum("518", "Tpoh", 500)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "518", "N03", "{a3AA884d-1cce-4868-b916-26a2a38aa16c}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "518", "VT04", "{a3AF884d-1cce-4868-b916-26a2a38aa16c}")


            ' One-stop-shop price offer linked to N01 and VEU08, the pair also used by rows 219,
            ' 369 and 419.
            lTabulka.PridajRiadok({"519", "Cenová ponuka One stop shop", "False"})
            lTabulka.PridajEnum("519", "Tpoh", 500)
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "519", "N01", "{a31F884d-1cce-4868-b916-26a2a38aa16c}")
            PridajDphPlnenie(lTabulkaTypFaktury, TabulkaPohybu, lAplikaciaData, "519", "VEU08", "{a35C884d-1cce-4868-b916-26a2a38aa16c}")

            ' From here to the end, rows set only Tpoh. They get no PV and no VAT links.
            lTabulka.PridajRiadok({"550", "Cenový dopyt", "False"})
            lTabulka.PridajEnum("550", "Tpoh", 550)

            ' Inventory document, Tpoh 600.
            lTabulka.PridajRiadok({"600", "Inventúrny doklad", "False"})
            lTabulka.PridajEnum("600", "Tpoh", 600)

            ' Kod and Tpoh are independent numbers. Service record 620 gets Tpoh 610, while Tpoh
            ' 620 goes to the production rows 700, 701 and 702.
            lTabulka.PridajRiadok({"620", "Servisný záznam", "False"})
            lTabulka.PridajEnum("620", "Tpoh", 610)

            ' Production order rows 700 to 702 all share Tpoh 620.
            lTabulka.PridajRiadok({"700", "Výrobný príkaz", "False"})
            lTabulka.PridajEnum("700", "Tpoh", 620)

            lTabulka.PridajRiadok({"701", "Výrobný príkaz z objednávok", "False"})
            lTabulka.PridajEnum("701", "Tpoh", 620)

            lTabulka.PridajRiadok({"702", "Výrobný príkaz - skutočná spotreba", "False"})
            lTabulka.PridajEnum("702", "Tpoh", 620)

            ' Disposes the second unit of work, and with it the two collections' context, inside
            ' the Using block. It is therefore released before lUnitOfWork, which is disposed at
            ' End Using.
            loUnitOfWork.Dispose()
        End Using

    End Sub
#End Region


End Class
