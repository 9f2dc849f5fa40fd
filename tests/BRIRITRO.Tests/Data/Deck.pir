12301
PIR DECK
          1                                             $S_Syurui


          1                                             $S_Sekkei
          1                                             $Hr_sw
       24.0                                             $Fck























     12.000                                             $B_Length
      8.000                                             $B_Width
      5.000                                             $Jobu_Up
      3.500                                             $Jobu_Dw


      0.000                                             $W_JA(0)
      0.000                                             $W_JA(1)
      0.000                                             $F_Suishin
      0.000                                             $B_Suishin
      0.000                                             $KobaiPos(0)
      0.000                                             $KobaiPos(1)

          3                                             $KuiCount(0)
          2                                             $KuiCount(1)
$T
      0.000
      6.000
     12.000
     12.000
$Y
      1.000
      7.000
      8.000

          2          0      0.800                       $Keta, Keta_sw, r1
          0          0          0          2            $HoH, -, KBRs_sw, Num(2)

          0          0          0          3            $HoT, -, KtSW, Num(0)

      0.000                                             $Denki_Ritsu
      0.000                                             $Taiyo_Nensu
      0.000                                             $Denki_Nensu


          0                                             $loads of row 1

          0                                             $loads of row 2
      100.0                                             $Bunbo
          0                                             $one seismic coefficient
      0.150                                             $Jishin

          2                                             $RC ns
      0.000      1.000
     12.000      1.000
          0                                             $count

          2                                             $RC ns
      0.000      1.000
     12.000      1.000
          0                                             $count
          0          0          0                       $sw_KuiNum
      0.500                                             $Bn_Atsu
      0.100                                             $HosoAtsu
      0.000                                             $W_Atsu
      0.000                                             $W_Jiju
      0.000                                             $WHAtsu
      0.000                                             $WHJiju
      0.000                                             $WEpron

          0          0                                  $KuiTop, KuiUme



          0                                             $JijuSW
$pile 1-1
          1
          1
     20.000                                             $length

        0.0                                             $Keisya
      800.0                                             $Kuikei
       12.0
       12.0


      0.000                                             $HenkaPos





          0                                             $Ktlog
$pile 1-2
          1
          1
     20.000                                             $length

        0.0                                             $Keisya
      800.0                                             $Kuikei
       12.0
       12.0


      0.000                                             $HenkaPos





          0                                             $Ktlog
$pile 2-1
          1
          1
     20.000                                             $length

        0.0                                             $Keisya
      800.0                                             $Kuikei
       12.0
       12.0


      0.000                                             $HenkaPos





          0                                             $Ktlog
$pile 2-2
          1
          1
     20.000                                             $length

        0.0                                             $Keisya
      800.0                                             $Kuikei
       12.0
       12.0


      0.000                                             $HenkaPos





          0                                             $Ktlog
$pile 3-1
          1
          1
     20.000                                             $length

        0.0                                             $Keisya
      800.0                                             $Kuikei
       12.0
       12.0


      0.000                                             $HenkaPos





          0                                             $Ktlog
$pile 3-2
          1
          1
     20.000                                             $length

        0.0                                             $Keisya
      800.0                                             $Kuikei
       12.0
       12.0


      0.000                                             $HenkaPos





          0                                             $Ktlog



          2          0                                  $Seko_H, KuiBne






















      0.000                                             $alf(0)
      0.000                                             $alf(1)

          0                                             $soil layers


          0                                             $soil layers


          0                                             $soil layers


          0                                             $soil layers


          0                                             $soil layers


          0                                             $soil layers



      1.000                                             $Wm
      2.000                                             $Hm

      0.000                                             $Kenin
      0.000                                             $Setgn










          0




          0




          0




          0




          0




          0











          0




          0




          0




          0
$KSHH
      1.000
      1.000
      1.000

          2                                             $yHH
      1.100
      1.200
          1                                             $yHT
      1.300
