' Adds to Form6 a list of numbered operation IDs and a delegate that carries one ID as an Integer.
' The IDs name steps on labels, two list views, a list box, buttons, a tab control and the parts
' of a personal entry.
Partial Public Class Form6
    Inherits System.Windows.Forms.Form

    'ネットワーク状態確認スレッドの通信処理定義
    Private Enum THREAD_OPERATE_ID
        '共通
        FORM51_GROUPBOX1

        '状態表示フォーム
        LABEL2_TEXT     'ARS-830(台)
        LABEL5_TEXT     'ARS-810(台)
        LABEL8_TEXT     'ARS-820(台)
        LABEL10_TEXT   'ARS-800　ｼｽﾃﾑ稼動内容
        LABEL10_TEXT_READ
        LABEL55_TEXT    'PCｿﾌﾄ　状態

        'リストビュー
        LISTVIEW1_WIDTH        '状態記録用リストビュー幅設定
        ''' <summary>
        ''' Values are positional, starting with FORM51_GROUPBOX1 = 0 and reaching 7 here, so
        ''' inserting a member renumbers every later one.
        ''' </summary>
        LISTVIEW1_WIDTH_READ   '状態記録用リストビュー幅取り出し
        LISTVIEW1_COLUMNS_WIDTH_READ  '状態記録用リストビューコラム幅取り出し
        LISTVIEW1_ITEMS_ADDRANGE
        LISTVIEW1_BEGIN_UPDATE
        LISTVIEW1_END_UPDATE
        LISTVIEW1_BACKCOLOR_LAVENDERBLUSH
        LISTVIEW1_BACKCOLOR_MISTYROSE
        LISTVIEW1_TOPITEM_INDEX_READ
        LISTVIEW1_END

        LISTVIEW3_WIDTH        '集計結果リストビュー幅設定
        LISTVIEW3_WIDTH_READ   '集計結果リストビュー幅取り出し
        LISTVIEW3_COLUMNS_WIDTH_READ  '集計結果リストビューコラム幅取り出し
        LISTVIEW3_ITEMS_ADDRANGE
        LISTVIEW3_BEGIN_UPDATE
        LISTVIEW3_END_UPDATE
        LISTVIEW3_BACKCOLOR_LIGHTCYAN
        LISTVIEW3_BACKCOLOR_AZURE
        LISTVIEW3_TOPITEM_INDEX_READ
        LISTVIEW3_END

        'リストボックス１への追加
        LISTBOX1_INIT
        LISTBOX1_TITLE
        LISTBOX1_ITEMS_ADD

        '通信モード時　フォーム動作用
        FORM51_GROUPBOX1_ENABLED
        BUTTON10_DOUSA_CHUU  '動作中ラベル
        BUTTON10_ENABLED    '測定動作ボタン使用可能

        'タブコントロール
        TABCONTROL3_SELECTEDINDEX_READ

        '集計通知コントロール　表示
        SHUUKEI_TSUUCH_CHUU_CHG
        KEKKA_SHUUKEI_DSP  '集計結果表示

        '呼び出し元　スレッド
        KOJIN_LIST_HENKOU_NAME
        KOJIN_LIST_HENKOU_SHOZOKU
        KOJIN_LIST_HENKOU_RANK
        KOJIN_LIST_HENKOU_ID
        KOJIN_LIST_HENKOU_ADRESS
        KOJIN_LIST_HENKOU_MEMO

        ''' <summary>
        ''' MAX comes out as 42, one past KOJIN_LIST_HENKOU_MEMO (41), so it equals the count of
        ''' operations above.
        ''' </summary>
        MAX
    End Enum

    ''' <summary>
    ''' The ID is typed Integer, not THREAD_OPERATE_ID, so enum members pass through as their
    ''' numeric values.
    ''' </summary>
    Public Delegate Sub thread_form_delegate(ByVal thread_id As Integer)

End Class
