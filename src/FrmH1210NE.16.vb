Option Strict Off
Option Explicit On
Imports GcMultiRow = GrapeCity.Win.MultiRow

Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------
    'Xml定義データ格納⇒配列
    '-----------------------------------------------

    Private Sub subXml_to_項目Data()
        ' Reads each screen field definition from mXml画面定義, splits it at commas, and hands the
        ' pieces to sub各項目定義変換処理 with a fixed slot number between 1 and 162. words and wXMLName
        ' are reused for every field. Each Split assigns a new array to words, so no pieces from
        ' one field reach the next call.
        Dim words() As String
        ' wXMLName only holds the raw text of the field being handled. Each block overwrites it
        ' before splitting, so no text carries from one field to the next. Only the pieces made
        ' from it are handed to sub各項目定義変換処理.
        Dim wXMLName As String

        '基本部分****************************************************************************
        mudt項目Data(0).mintHome = 14

        ' Slots 1–90 are converted without any check, even when the definition is missing or
        ' empty. In that case Split returns a single-element array holding an empty string, and
        ' sub各項目定義変換処理 receives that array. The count near the end reads mudt項目Data at the same
        ' numbers that are passed for the customer price fields, so renumbering those calls would
        ' break the count.
        wXMLName = mXml画面定義.Xml会社
        ' Split treats the comma literally, with no quoting and no trimming. A definition with n
        ' commas always yields n+1 pieces. For example, "a, b,,c" yields four pieces: "a", " b",
        ' "" and "c". An empty value keeps its position, and a leading space stays inside its
        ' piece.
        words = Split(wXMLName, ",")
        ' Slot 1 is the first slot filled from a definition. Slot 0 receives only the mintHome
        ' value of 14 set above, and this method never passes it to sub各項目定義変換処理.
        Call sub各項目定義変換処理(words, 1)

        wXMLName = mXml画面定義.Xml店舗
        words = Split(wXMLName, ",")
        ' Each slot number is a literal in its call and is never computed. Which slot a definition
        ' reaches is therefore fixed by this call alone. Changing 2 here would put the data from
        ' Xml店舗 into a different element of mudt項目Data.
        Call sub各項目定義変換処理(words, 2)

        wXMLName = mXml画面定義.Xml商品
        words = Split(wXMLName, ",")
        ' The calls run in ascending slot order. Apart from the count loop over 97–116, nothing in
        ' this method reads mudt項目Data after a call. Moving a block elsewhere in the method
        ' therefore does not change which slot its definition reaches.
        Call sub各項目定義変換処理(words, 3)

        wXMLName = mXml画面定義.Xml登録日
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 4)

        wXMLName = mXml画面定義.Xml最終買上日
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 5)

        wXMLName = mXml画面定義.Xml削除日
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 6)

        wXMLName = mXml画面定義.Xmlサブ商品
        words = Split(wXMLName, ",")
        ' A trailing comma still adds an empty last piece. For example, "x,y," splits into three
        ' pieces, so the array passed on can be longer than the number of values actually written
        ' in the definition.
        Call sub各項目定義変換処理(words, 7)

        wXMLName = mXml画面定義.Xml商品名
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 8)

        wXMLName = mXml画面定義.Xmlカナ
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 9)

        wXMLName = mXml画面定義.Xml規格
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 10)

        wXMLName = mXml画面定義.Xmlクラス
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 11)

        wXMLName = mXml画面定義.Xml部門
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 12)

        wXMLName = mXml画面定義.Xmlメーカー
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 13)

        wXMLName = mXml画面定義.Xml定価
        words = Split(wXMLName, ",")
        ' No piece is turned into a number or date in this method. Every piece stays a string, so
        ' any parsing of the Xml定価 pieces happens outside this method.
        Call sub各項目定義変換処理(words, 14)

        wXMLName = mXml画面定義.Xml移動平均原価
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 15)

        wXMLName = mXml画面定義.Xml税区分売上
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 16)

        wXMLName = mXml画面定義.Xml税区分仕入
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 17)

        wXMLName = mXml画面定義.Xml委託区分
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 18)

        wXMLName = mXml画面定義.Xmlセット物区分
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 19)

        wXMLName = mXml画面定義.Xmlミックスマッチ
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 20)

        wXMLName = mXml画面定義.Xml棚番号
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 21)

        wXMLName = mXml画面定義.Xml酒級
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 22)
        wXMLName = mXml画面定義.Xml度数
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 23)
        wXMLName = mXml画面定義.Xml容量
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 24)
        wXMLName = mXml画面定義.Xml入り数
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 25)
        wXMLName = mXml画面定義.Xml単位
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 26)

        wXMLName = mXml画面定義.Xml担当者
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 27)

        wXMLName = mXml画面定義.Xmlレポート
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 28)

        ' Supplier 1 takes eleven slots, 29–39, because the special sale and special cost prices
        ' (36–39) follow its unit prices. Suppliers 2 and 3 take seven slots each, 40–46 and
        ' 47–53, and have no special prices.
        wXMLName = mXml画面定義.Xml仕入先1
        words = Split(wXMLName, ",")
        ' Each supplier block uses the same seven offsets from its first slot: 0 Xml仕入先n, 1
        ' Xml仕入先名n, 2 Xml仕入単品CDn, 3 Xml税込売単価n, 4 Xml税抜売単価n, 5 Xml税込原単価n, 6 Xml税抜原単価n. For supplier
        ' 1, Xml税込原単価1 lands on 29+5 = 34.
        Call sub各項目定義変換処理(words, 29)

        wXMLName = mXml画面定義.Xml仕入先名1
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 30)
        wXMLName = mXml画面定義.Xml仕入単品CD1
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 31)
        wXMLName = mXml画面定義.Xml税込売単価1
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 32)
        wXMLName = mXml画面定義.Xml税抜売単価1
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 33)
        wXMLName = mXml画面定義.Xml税込原単価1
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 34)
        wXMLName = mXml画面定義.Xml税抜原単価1
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 35)
        wXMLName = mXml画面定義.Xml税込特売価
        words = Split(wXMLName, ",")
        ' Slots 36–39 follow the same included-then-excluded order as the unit prices. The two
        ' sale prices come first at 36 and 37, then the two cost prices at 38 and 39.
        Call sub各項目定義変換処理(words, 36)
        wXMLName = mXml画面定義.Xml税抜特売価
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 37)
        wXMLName = mXml画面定義.Xml税込特原価
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 38)
        wXMLName = mXml画面定義.Xml税抜特原価
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 39)

        wXMLName = mXml画面定義.Xml仕入先2
        words = Split(wXMLName, ",")
        ' Supplier 2 starts at 40, directly after the last special price slot 39. With the offsets
        ' above, Xml税抜原単価2 lands on 40+6 = 46.
        Call sub各項目定義変換処理(words, 40)
        wXMLName = mXml画面定義.Xml仕入先名2
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 41)
        wXMLName = mXml画面定義.Xml仕入単品CD2
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 42)
        wXMLName = mXml画面定義.Xml税込売単価2
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 43)
        wXMLName = mXml画面定義.Xml税抜売単価2
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 44)
        wXMLName = mXml画面定義.Xml税込原単価2
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 45)
        wXMLName = mXml画面定義.Xml税抜原単価2
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 46)
        wXMLName = mXml画面定義.Xml仕入先3
        words = Split(wXMLName, ",")
        ' Supplier 3 starts at 47, which is 40+7. Xml税抜原単価3 lands on 47+6 = 53, the last supplier
        ' slot before the order group begins at 54.
        Call sub各項目定義変換処理(words, 47)
        wXMLName = mXml画面定義.Xml仕入先名3
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 48)
        wXMLName = mXml画面定義.Xml仕入単品CD3
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 49)
        wXMLName = mXml画面定義.Xml税込売単価3
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 50)
        wXMLName = mXml画面定義.Xml税抜売単価3
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 51)
        wXMLName = mXml画面定義.Xml税込原単価3
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 52)
        wXMLName = mXml画面定義.Xml税抜原単価3
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 53)

        wXMLName = mXml画面定義.Xml商品名発注
        words = Split(wXMLName, ",")
        ' Slots 54–61 form one run: the two name fields first, then Xml発注区分 through Xml前回発注日, each
        ' one higher than the previous. Inserting a field inside this run would require
        ' renumbering every later literal.
        Call sub各項目定義変換処理(words, 54)

        wXMLName = mXml画面定義.Xml部門名発注
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 55)

        wXMLName = mXml画面定義.Xml発注区分
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 56)

        wXMLName = mXml画面定義.Xml発注点
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 57)
        wXMLName = mXml画面定義.Xml発注単位数
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 58)
        wXMLName = mXml画面定義.Xml適正在庫
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 59)
        wXMLName = mXml画面定義.Xml発注停止日
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 60)
        wXMLName = mXml画面定義.Xml前回発注日
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 61)

        wXMLName = mXml画面定義.Xml商品名セット物
        words = Split(wXMLName, ",")
        ' Slots 62–66 form the next run. Its last three, 64–66, are Xml数量計, Xml原価計 and Xml売価計,
        ' which are passed in that order.
        Call sub各項目定義変換処理(words, 62)

        wXMLName = mXml画面定義.Xml部門名セット物
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 63)

        wXMLName = mXml画面定義.Xml数量計
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 64)
        wXMLName = mXml画面定義.Xml原価計
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 65)
        wXMLName = mXml画面定義.Xml売価計
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 66)

        wXMLName = mXml画面定義.Xml商品名その他
        words = Split(wXMLName, ",")
        ' Slots 67–90 carry the remaining unconditional fields. Slot 67 directly follows 66, so
        ' the unconditional numbering has no gaps from 1 to 90.
        Call sub各項目定義変換処理(words, 67)

        wXMLName = mXml画面定義.Xml部門名その他
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 68)

        wXMLName = mXml画面定義.Xml品番
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 69)

        wXMLName = mXml画面定義.Xmlカラー
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 70)

        wXMLName = mXml画面定義.Xmlサイズ
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 71)
        wXMLName = mXml画面定義.Xmlカラー番号
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 72)
        wXMLName = mXml画面定義.Xmlサイズ番号
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 73)
        wXMLName = mXml画面定義.Xml季節番号
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 74)
        wXMLName = mXml画面定義.Xml原価
        words = Split(wXMLName, ",")
        ' Xml原価 at slot 75 is a separate property from Xml移動平均原価 at slot 15 and from the supplier
        ' cost fields. Each of them occupies its own slot.
        Call sub各項目定義変換処理(words, 75)
        wXMLName = mXml画面定義.Xmlプレス検品金額
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 76)
        wXMLName = mXml画面定義.Xml値引対象1
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 77)
        wXMLName = mXml画面定義.Xml値引対象2
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 78)
        wXMLName = mXml画面定義.Xmlポイント倍数
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 79)
        wXMLName = mXml画面定義.Xml企画コード1
        words = Split(wXMLName, ",")
        ' The Xml企画コードn fields map to slot 79+n, so they run from 80 to 85. For example, Xml企画コード4
        ' lands on 79+4 = 83.
        Call sub各項目定義変換処理(words, 80)
        wXMLName = mXml画面定義.Xml企画コード2
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 81)
        wXMLName = mXml画面定義.Xml企画コード3
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 82)
        wXMLName = mXml画面定義.Xml企画コード4
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 83)
        wXMLName = mXml画面定義.Xml企画コード5
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 84)
        wXMLName = mXml画面定義.Xml企画コード6
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 85)
        wXMLName = mXml画面定義.Xml顧客販売単価1
        words = Split(wXMLName, ",")
        ' The Xml顧客販売単価 fields at 86–88 are separate from the Xml顧客売価 fields at 97–116. The count
        ' loop does not read 86–88, so these three never affect gintSSTab顧客売価.
        Call sub各項目定義変換処理(words, 86)
        wXMLName = mXml画面定義.Xml顧客販売単価2
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 87)
        wXMLName = mXml画面定義.Xml顧客販売単価3
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 88)
        wXMLName = mXml画面定義.Xml品番区分1
        words = Split(wXMLName, ",")
        Call sub各項目定義変換処理(words, 89)
        wXMLName = mXml画面定義.Xml品番区分2
        words = Split(wXMLName, ",")
        ' Slot 90 is the last call made without a test. Every call from here down is guarded by a
        ' check on the same property it then reads.
        Call sub各項目定義変換処理(words, 90)

        ' From here on every definition is optional. In Visual Basic, comparing a String with =
        ' Nothing is true both for Nothing and for an empty string. Either form leaves the slot
        ' unprocessed instead of passing an empty definition to the converter.
        If mXml画面定義.XmlOPEN1 = Nothing Then
        Else
            ' The empty Then with the work in Else behaves like a test for <> Nothing. The test
            ' and the assignment must name the same property; if they differed, a present
            ' definition could be skipped or an empty one could be split and passed on.
            wXMLName = mXml画面定義.XmlOPEN1
            words = Split(wXMLName, ",")
            ' A definition made only of spaces is not equal to Nothing, so it reaches this call as
            ' a one-piece array holding those spaces. Likewise, a definition of just "," passes
            ' the test and yields two empty pieces.
            Call sub各項目定義変換処理(words, 91)
        End If
        If mXml画面定義.Xml最初仕入 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml最初仕入
            words = Split(wXMLName, ",")
            ' Each guarded block stands alone. A skipped Xml最初仕入 does not stop Xml最終仕入 or any
            ' later block from being processed.
            Call sub各項目定義変換処理(words, 92)
        End If
        If mXml画面定義.Xml最終仕入 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml最終仕入
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 93)
        End If
        If mXml画面定義.Xml緊急登録 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml緊急登録
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 94)
        End If
        If mXml画面定義.Xml在庫数 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml在庫数
            words = Split(wXMLName, ",")
            ' Slots 91–96 lie below 97, outside the range the count loop sums. Whether Xml在庫数 or
            ' any other field here is present never changes gintSSTab顧客売価.
            Call sub各項目定義変換処理(words, 95)
        End If
        If mXml画面定義.Xml決済日付 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml決済日付
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 96)
        End If


        'Ｆ売価1～Ｆ売価10の 個数をカウント
        gintSSTab顧客売価 = 0
        ' The customer price fields take slots 97–106 for 顧客売価1–10 and slots 107–116 for 1S–10S.
        ' Each S variant sits ten above its plain counterpart, so the count below covers twenty
        ' slots, not ten. A definition that is missing or empty is skipped. Nothing in this method
        ' clears that slot, so its mintLevel keeps whatever value it already had and still goes
        ' into the sum.
        If mXml画面定義.Xml顧客売価1 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml顧客売価1
            words = Split(wXMLName, ",")
            ' The plain customer price fields map to slot 96+n. Xml顧客売価1 lands on 97, and Xml顧客売価4
            ' on 96+4 = 100.
            Call sub各項目定義変換処理(words, 97)
        End If
        If mXml画面定義.Xml顧客売価2 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml顧客売価2
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 98)
        End If
        If mXml画面定義.Xml顧客売価3 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml顧客売価3
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 99)
        End If
        If mXml画面定義.Xml顧客売価4 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml顧客売価4
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 100)
        End If
        If mXml画面定義.Xml顧客売価5 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml顧客売価5
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 101)
        End If
        If mXml画面定義.Xml顧客売価6 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml顧客売価6
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 102)
        End If
        If mXml画面定義.Xml顧客売価7 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml顧客売価7
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 103)
        End If
        If mXml画面定義.Xml顧客売価8 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml顧客売価8
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 104)
        End If
        If mXml画面定義.Xml顧客売価9 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml顧客売価9
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 105)
        End If
        If mXml画面定義.Xml顧客売価10 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml顧客売価10
            words = Split(wXMLName, ",")
            ' Xml顧客売価10 at slot 106 is the last plain slot, and the S variants start directly
            ' after it at 107.
            Call sub各項目定義変換処理(words, 106)
        End If
        If mXml画面定義.Xml顧客売価1S = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml顧客売価1S
            words = Split(wXMLName, ",")
            ' The S variants map to slot 106+n. Xml顧客売価1S lands on 107, and Xml顧客売価7S on 106+7 =
            ' 113.
            Call sub各項目定義変換処理(words, 107)
        End If
        If mXml画面定義.Xml顧客売価2S = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml顧客売価2S
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 108)
        End If
        If mXml画面定義.Xml顧客売価3S = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml顧客売価3S
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 109)
        End If
        If mXml画面定義.Xml顧客売価4S = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml顧客売価4S
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 110)
        End If
        If mXml画面定義.Xml顧客売価5S = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml顧客売価5S
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 111)
        End If
        If mXml画面定義.Xml顧客売価6S = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml顧客売価6S
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 112)
        End If
        If mXml画面定義.Xml顧客売価7S = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml顧客売価7S
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 113)
        End If
        If mXml画面定義.Xml顧客売価8S = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml顧客売価8S
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 114)
        End If
        If mXml画面定義.Xml顧客売価9S = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml顧客売価9S
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 115)
        End If
        If mXml画面定義.Xml顧客売価10S = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml顧客売価10S
            words = Split(wXMLName, ",")
            ' Slot 116 is the last slot the following loop reads. A customer price field given a
            ' number above 116 would be processed but would not be counted.
            Call sub各項目定義変換処理(words, 116)
        End If
        'Ｆ売価1～Ｆ売価10の 個数をカウント
        For intCol As Integer = 97 To 116
            ' The count adds each slot's mintLevel rather than counting definitions, so it equals
            ' the number of shown customer price fields only while every level is 0 or 1. For
            ' example, if slots 97, 98 and 107 have level 1 and the other seventeen have 0, the
            ' count is 3. A level of 2 in any one slot would add 2. The loop must stay after the
            ' calls for slots 97–116 so that it reads their levels once they have been processed.
            gintSSTab顧客売価 = gintSSTab顧客売価 + mudt項目Data(intCol).mintLevel
        Next intCol

        ' Fields from slot 117 onward are processed after the count has finished, so none of them
        ' can change gintSSTab顧客売価 within this method.
        If mXml画面定義.Xml発売日 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml発売日
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 117)
        End If
        If mXml画面定義.Xml締切日 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml締切日
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 118)
        End If
        If mXml画面定義.Xml画像 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml画像
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 119)
        End If
        If mXml画面定義.Xmlメモ = Nothing Then
        Else
            wXMLName = mXml画面定義.Xmlメモ
            words = Split(wXMLName, ",")
            ' Xmlメモ sits at 120, while Xmlメモ2 and Xmlメモ3 sit at 129 and 130. The memo fields are
            ' not adjacent, so code that walks them by slot number cannot assume a contiguous
            ' range.
            Call sub各項目定義変換処理(words, 120)
        End If
        If mXml画面定義.Xml売上値引 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml売上値引
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 121)
        End If
        If mXml画面定義.Xml最小発注 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml最小発注
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 122)
        End If
        If mXml画面定義.Xml最大発注 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml最大発注
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 123)
        End If
        If mXml画面定義.Xml画像ファイル名 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml画像ファイル名
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 124)
        End If

        ' The tax-exemption field, slot 125, is processed only when gintTaxFree is 1. With any
        ' other value its definition is ignored, even if it is present.
        If gintTaxFree = 1 Then
            ' Two conditions are needed for slot 125 to be passed: gintTaxFree must equal 1, and
            ' Xml免税区分 must be neither Nothing nor empty.
            If mXml画面定義.Xml免税区分 = Nothing Then
            Else
                wXMLName = mXml画面定義.Xml免税区分
                words = Split(wXMLName, ",")
                Call sub各項目定義変換処理(words, 125)
            End If
        End If

        If mXml画面定義.Xml付与ポイント = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml付与ポイント
            words = Split(wXMLName, ",")
            ' The numbering does not shift when slot 125 is skipped. Xml付与ポイント always lands on
            ' 126, whatever gintTaxFree holds.
            Call sub各項目定義変換処理(words, 126)
        End If
        If mXml画面定義.Xml商品名売価 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml商品名売価
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 127)
        End If
        If mXml画面定義.Xml部門名売価 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml部門名売価
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 128)
        End If
        If mXml画面定義.Xmlメモ2 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xmlメモ2
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 129)
        End If
        If mXml画面定義.Xmlメモ3 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xmlメモ3
            words = Split(wXMLName, ",")
            ' Slot 130 is the last number before the gap at 131–133. The next block jumps straight
            ' to 134.
            Call sub各項目定義変換処理(words, 130)
        End If

        ' Slots 131–133 are not passed by this method, and numbering resumes at 134. The
        ' tax-category fields take nine slots per category: category 1 uses 134–142, category 2
        ' uses 143–151 and category 3 uses 152–160. In each group the first six slots are two
        ' sale-price sets, each made of class, tax-included price and tax-excluded price. The last
        ' three slots are one cost set in the same order.
        If mXml画面定義.Xml税分類1_1_売価 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税分類1_1_売価
            words = Split(wXMLName, ",")
            ' Each tax category k starts at 134 + 9×(k−1): category 1 at 134, category 2 at 143
            ' and category 3 at 152.
            Call sub各項目定義変換処理(words, 134)
        End If
        If mXml画面定義.Xml税込売単価1_1 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税込売単価1_1
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 135)
        End If
        If mXml画面定義.Xml税抜売単価1_1 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税抜売単価1_1
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 136)
        End If
        If mXml画面定義.Xml税分類1_2_売価 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税分類1_2_売価
            words = Split(wXMLName, ",")
            ' The second sale-price set starts three slots after the first. For category 1 that
            ' gives 134+3 = 137.
            Call sub各項目定義変換処理(words, 137)
        End If
        If mXml画面定義.Xml税込売単価1_2 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税込売単価1_2
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 138)
        End If
        If mXml画面定義.Xml税抜売単価1_2 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税抜売単価1_2
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 139)
        End If

        If mXml画面定義.Xml税分類1_1_原価 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税分類1_1_原価
            words = Split(wXMLName, ",")
            ' The cost set sits at offset 6 within its category. For category 1 that gives 134+6 =
            ' 140, and it ends at 142.
            Call sub各項目定義変換処理(words, 140)
        End If
        If mXml画面定義.Xml税込原価1_1 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税込原価1_1
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 141)
        End If
        If mXml画面定義.Xml税抜原価1_1 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税抜原価1_1
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 142)
        End If

        If mXml画面定義.Xml税分類2_1_売価 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税分類2_1_売価
            words = Split(wXMLName, ",")
            ' Category 2 starts at 134+9 = 143 and follows exactly the same layout as category 1.
            Call sub各項目定義変換処理(words, 143)
        End If
        If mXml画面定義.Xml税込売単価2_1 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税込売単価2_1
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 144)
        End If
        If mXml画面定義.Xml税抜売単価2_1 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税抜売単価2_1
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 145)
        End If
        If mXml画面定義.Xml税分類2_2_売価 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税分類2_2_売価
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 146)
        End If
        If mXml画面定義.Xml税込売単価2_2 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税込売単価2_2
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 147)
        End If
        If mXml画面定義.Xml税抜売単価2_2 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税抜売単価2_2
            words = Split(wXMLName, ",")
            ' As a worked slot, Xml税抜売単価2_2 is category 2 (143), second sale set (+3),
            ' tax-excluded position (+2), giving 148.
            Call sub各項目定義変換処理(words, 148)
        End If

        If mXml画面定義.Xml税分類2_1_原価 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税分類2_1_原価
            words = Split(wXMLName, ",")
            ' The category 2 cost set starts at 143+6 = 149, and its tax-excluded value ends at
            ' 151.
            Call sub各項目定義変換処理(words, 149)
        End If
        If mXml画面定義.Xml税込原価2_1 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税込原価2_1
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 150)
        End If
        If mXml画面定義.Xml税抜原価2_1 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税抜原価2_1
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 151)
        End If

        If mXml画面定義.Xml税分類3_1_売価 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税分類3_1_売価
            words = Split(wXMLName, ",")
            ' Category 3 starts at 134+18 = 152. Its two sale sets occupy 152–157.
            Call sub各項目定義変換処理(words, 152)
        End If
        If mXml画面定義.Xml税込売単価3_1 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税込売単価3_1
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 153)
        End If
        If mXml画面定義.Xml税抜売単価3_1 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税抜売単価3_1
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 154)
        End If
        If mXml画面定義.Xml税分類3_2_売価 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税分類3_2_売価
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 155)
        End If
        If mXml画面定義.Xml税込売単価3_2 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税込売単価3_2
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 156)
        End If
        If mXml画面定義.Xml税抜売単価3_2 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税抜売単価3_2
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 157)
        End If

        If mXml画面定義.Xml税分類3_1_原価 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税分類3_1_原価
            words = Split(wXMLName, ",")
            ' The category 3 cost set starts at 152+6 = 158, and its last slot is 160.
            Call sub各項目定義変換処理(words, 158)
        End If
        If mXml画面定義.Xml税込原価3_1 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税込原価3_1
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 159)
        End If
        If mXml画面定義.Xml税抜原価3_1 = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml税抜原価3_1
            words = Split(wXMLName, ",")
            Call sub各項目定義変換処理(words, 160)
        End If

        ' Slots 161 and 162 are the highest numbers passed here. A new field needs a number that
        ' is not already used in this method, either one of 131–133 or one above 162.
        If mXml画面定義.Xml発注コード = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml発注コード
            words = Split(wXMLName, ",")
            ' Xml発注コード takes 161, the first number after the tax-category slots.
            Call sub各項目定義変換処理(words, 161)
        End If

        If mXml画面定義.Xml発注継続フラグ = Nothing Then
        Else
            wXMLName = mXml画面定義.Xml発注継続フラグ
            words = Split(wXMLName, ",")
            ' After slot 162 the method returns without setting anything else. Any slot whose
            ' definition was skipped keeps whatever data it already held.
            Call sub各項目定義変換処理(words, 162)
        End If

    End Sub

End Class
