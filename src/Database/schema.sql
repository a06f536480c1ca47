-- Database simplyTouch: the tables the program's SQL uses. The tables and columns that
-- DAO.DB.dbFieldsDAOImpl adds at start (delivery, online ordering, productOptions, advanced wages,
-- till-report print logs, takeout prices, isArrived, indexes) are not here.
CREATE TABLE [orders] (
    t_orderID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_customer nvarchar(200) NULL,
    t_staff int NULL,
    t_staffString nvarchar(100) NULL,
    t_soldTo1 nvarchar(200) NULL,
    t_soldTo2 nvarchar(200) NULL,
    t_soldTo3 nvarchar(200) NULL,
    t_deliveredTo1 nvarchar(200) NULL,
    t_deliveredTo2 nvarchar(200) NULL,
    t_deliveredTo3 nvarchar(200) NULL,
    t_orderNotes nvarchar(max) NULL,
    t_gst float NULL,
    t_discount float NULL,
    t_orderTotal float NULL,
    t_given float NULL,
    t_change float NULL,
    t_date datetime NULL,
    t_customerID int NULL,
    numberOfPeople int NULL,
    t_driver int NULL,
    t_show int NULL,
    fromMobile int NULL,
    isPrinted int NULL,
    t_discount_note nvarchar(500) NULL
)
GO

CREATE TABLE [orderItems] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_orderID int NULL,
    t_productID int NULL,
    t_dsca nvarchar(500) NULL,
    t_qana float NULL,
    t_amta float NULL,
    t_copr float NULL,
    t_tax float NULL
)
GO

CREATE TABLE [orderItemsTemp] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_orderID int NULL,
    t_productID int NULL,
    t_dsca nvarchar(500) NULL,
    t_qana float NULL,
    t_amta float NULL,
    t_copr float NULL,
    t_tax float NULL,
    P1 int NULL,
    P2 int NULL,
    P3 int NULL,
    P4 int NULL,
    P5 int NULL,
    P6 int NULL,
    P7 int NULL,
    P8 int NULL,
    P9 int NULL,
    P10 int NULL,
    P11 int NULL,
    P12 int NULL,
    P13 int NULL,
    P14 int NULL,
    P15 int NULL,
    P16 int NULL,
    P17 int NULL,
    P18 int NULL,
    P19 int NULL,
    P20 int NULL
)
GO

CREATE TABLE [payments] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_orderID int NULL,
    t_paid float NULL,
    t_datePaid datetime NULL,
    t_paymentMethod nvarchar(50) NULL,
    cashDrawer nvarchar(100) NULL,
    paidBy int NULL,
    t_voucherID nvarchar(50) NULL
)
GO

CREATE TABLE [billPrintLog] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    tableName nvarchar(250) NULL,
    datePrinted datetime NULL
)
GO

CREATE TABLE [reprintTable] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_staff int NULL,
    t_staffName nvarchar(100) NULL,
    t_table nvarchar(250) NULL,
    t_count int NULL,
    t_date datetime NULL
)
GO

CREATE TABLE [reprintInvoices] (
    tableID int NULL,
    t_invoice int NULL
)
GO

CREATE TABLE [tapDetails] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    tableNumber int NULL,
    tapName nvarchar(100) NULL,
    tapNumber nvarchar(50) NULL,
    t_date datetime NULL
)
GO

CREATE TABLE [partialPay] (
    t_paidBy int NULL,
    t_orderItemID int NULL,
    t_staffID int NULL,
    t_date datetime NULL,
    t_show int NULL
)
GO

CREATE TABLE [deletedOrders] (
    orderID int NULL,
    t_staff int NULL,
    t_staffName nvarchar(100) NULL,
    t_date datetime NULL,
    t_notes nvarchar(500) NULL
)
GO

CREATE TABLE [tips] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_orderID int NULL,
    t_tip float NULL,
    t_cash_drawer nvarchar(100) NULL,
    t_date datetime NULL
)
GO

CREATE TABLE [staff] (
    t_staffID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_name nvarchar(100) NULL,
    t_passcode int NULL,
    t_admin int NULL,
    t_show int NOT NULL DEFAULT 1,
    t_defaultCat int NULL,
    t_defaultSubCat int NULL,
    t_defaultPage int NULL,
    t_defaultCat_2 int NULL,
    t_defaultSubCat_2 int NULL,
    t_from int NULL,
    t_from_2 int NULL,
    t_until int NULL,
    t_until_2 int NULL
)
GO

CREATE TABLE [staffClock] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_staffID int NULL,
    t_staffName nvarchar(100) NULL,
    t_clockIn datetime NULL,
    t_clockOut datetime NULL
)
GO

CREATE TABLE [customers] (
    t_customerID int IDENTITY(1002,1) NOT NULL PRIMARY KEY,
    t_salut nvarchar(20) NULL,
    t_name nvarchar(100) NULL,
    t_surname nvarchar(100) NULL,
    t_company nvarchar(200) NULL,
    t_phone nvarchar(50) NULL,
    t_mobile nvarchar(50) NULL,
    t_email nvarchar(200) NULL,
    t_add1_1 nvarchar(200) NULL,
    t_add2_1 nvarchar(200) NULL,
    t_add3_1 nvarchar(200) NULL,
    t_city_1 nvarchar(100) NULL,
    t_postcode_1 nvarchar(20) NULL,
    t_region_1 nvarchar(100) NULL,
    t_country_1 nvarchar(100) NULL,
    t_day int NULL,
    t_month int NULL,
    t_year int NULL,
    t_loyaltyID nvarchar(50) NULL,
    t_loyaltyDiscount nvarchar(20) NULL,
    t_account int NULL,
    t_show int NOT NULL DEFAULT 1,
    t_date datetime NULL
)
GO

CREATE TABLE [customerUsuals] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_customerID int NULL,
    t_orderID int NULL,
    t_name nvarchar(100) NULL,
    t_date datetime NULL
)
GO

CREATE TABLE [customerLoyalty] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_invoice int NULL,
    t_customerID int NULL,
    t_total float NULL,
    t_date datetime NULL,
    t_charge_how nvarchar(50) NULL,
    t_charge float NULL
)
GO

CREATE TABLE [giftVouchers] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_voucherID nvarchar(50) NULL,
    t_amount float NULL,
    t_paidBy nvarchar(50) NULL,
    t_staffID int NULL,
    t_date datetime NULL,
    t_used int NULL
)
GO

CREATE TABLE [tillExpenses] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_staff nvarchar(100) NULL,
    t_notes nvarchar(500) NULL,
    t_total float NULL,
    t_wages int NULL,
    t_date datetime NULL
)
GO

CREATE TABLE [till] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_orderID int NULL,
    t_paymentID int NULL,
    t_date datetime NULL
)
GO

CREATE TABLE [tillHistory] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_staffID int NULL,
    t_staffName nvarchar(100) NULL,
    t_reason nvarchar(500) NULL,
    t_date datetime NULL
)
GO

CREATE TABLE [errorLog] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_error nvarchar(max) NULL,
    t_date datetime NULL,
    t_synced int NOT NULL DEFAULT 0
)
GO

CREATE TABLE [products] (
    t_productID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_product nvarchar(200) NULL,
    t_product_long nvarchar(500) NULL,
    t_product_invoice nvarchar(200) NULL,
    t_barcode nvarchar(100) NULL,
    t_line1 nvarchar(200) NULL,
    t_line2 nvarchar(200) NULL,
    t_category nvarchar(100) NULL,
    t_supplier nvarchar(100) NULL,
    t_location nvarchar(100) NULL,
    t_stock float NULL,
    t_notify float NULL,
    t_Tax_c float NULL,
    t_ExTax_c float NULL,
    t_IncTax_c float NULL,
    t_Tax_s float NULL,
    t_ExTax_s float NULL,
    t_IncTax_s float NULL,
    t_Tax_h float NULL,
    t_ExTax_h float NULL,
    t_IncTax_h float NULL,
    t_IncTax_hh float NULL,
    t_initial_weight float NULL,
    t_picture nvarchar(200) NULL,
    t_ignoreStock int NULL,
    t_date datetime NULL,
    lastUpdate datetime NULL,
    t_show int NULL DEFAULT 1,
    t_sentToPrinter int NULL,
    t_sentToPrinterBar int NULL,
    t_sentToPrinterPizza int NULL,
    t_sentToPrinter_a int NULL,
    t_sentToPrinter_b int NULL,
    t_sentToPrinter_c int NULL,
    t_sentToPrinter_d int NULL,
    t_sentToPrinter_e int NULL,
    t_popupID int NULL,
    t_itemCategory int NULL,
    t_half int NULL,
    doNotDiscount int NULL,
    isPizza int NULL,
    t_scale int NULL
)
GO

CREATE TABLE [productCustom] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    productID int NULL,
    t_item nvarchar(200) NULL,
    t_itemCost float NULL
)
GO

CREATE TABLE [pizzaAdditional] (
    productID int NULL,
    t_item nvarchar(200) NULL,
    t_itemCost float NULL
)
GO

CREATE TABLE [pizzaBase] (
    productID int NULL,
    t_item nvarchar(200) NULL,
    t_itemCost float NULL
)
GO

CREATE TABLE [pizzaCondiments] (
    productID int NULL,
    t_item nvarchar(200) NULL,
    t_itemCost float NULL
)
GO

CREATE TABLE [pizzaSize] (
    productID int NULL,
    t_item nvarchar(200) NULL,
    t_itemCost float NULL
)
GO

CREATE TABLE [pizzaToppings] (
    productID int NULL,
    t_item nvarchar(200) NULL,
    t_itemCost float NULL
)
GO

CREATE TABLE [productSizes] (
    productID int NULL,
    t_size nvarchar(100) NULL,
    t_price float NULL
)
GO

CREATE TABLE [popups] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_popupCategory nvarchar(100) NULL,
    t_name nvarchar(200) NULL,
    t_extra float NULL,
    t_color int NULL,
    t_loop int NULL
)
GO

CREATE TABLE [promotions] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_user int NULL,
    t_every int NULL,
    t_category nvarchar(100) NULL,
    t_date datetime NULL,
    t_show int NULL
)
GO

CREATE TABLE [promotionLogs] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_promotionID int NULL,
    t_user int NULL,
    t_customerID int NULL,
    t_item nvarchar(200) NULL,
    t_date datetime NULL
)
GO

CREATE TABLE [appendItems] (
    ID int NOT NULL PRIMARY KEY,
    t_item nvarchar(200) NULL,
    t_cost float NULL,
    t_show int NULL,
    t_color int NULL
)
GO

CREATE TABLE [quickCategories] (
    ID int NOT NULL PRIMARY KEY,
    category nvarchar(100) NULL,
    t_show int NOT NULL DEFAULT 0
)
GO

CREATE TABLE [quickProducts] (
    ID int NOT NULL PRIMARY KEY,
    productID_1 int NULL,
    description_1 nvarchar(200) NULL,
    picture_1 nvarchar(200) NULL,
    color_1 nvarchar(50) NULL,
    t_show_1 int NULL,
    productID_2 int NULL,
    description_2 nvarchar(200) NULL,
    picture_2 nvarchar(200) NULL,
    color_2 nvarchar(50) NULL,
    t_show_2 int NULL,
    productID_3 int NULL,
    description_3 nvarchar(200) NULL,
    picture_3 nvarchar(200) NULL,
    color_3 nvarchar(50) NULL,
    t_show_3 int NULL,
    productID_4 int NULL,
    description_4 nvarchar(200) NULL,
    picture_4 nvarchar(200) NULL,
    color_4 nvarchar(50) NULL,
    t_show_4 int NULL,
    productID_5 int NULL,
    description_5 nvarchar(200) NULL,
    picture_5 nvarchar(200) NULL,
    color_5 nvarchar(50) NULL,
    t_show_5 int NULL,
    productID_6 int NULL,
    description_6 nvarchar(200) NULL,
    picture_6 nvarchar(200) NULL,
    color_6 nvarchar(50) NULL,
    t_show_6 int NULL,
    productID_7 int NULL,
    description_7 nvarchar(200) NULL,
    picture_7 nvarchar(200) NULL,
    color_7 nvarchar(50) NULL,
    t_show_7 int NULL,
    productID_8 int NULL,
    description_8 nvarchar(200) NULL,
    picture_8 nvarchar(200) NULL,
    color_8 nvarchar(50) NULL,
    t_show_8 int NULL,
    productID_9 int NULL,
    description_9 nvarchar(200) NULL,
    picture_9 nvarchar(200) NULL,
    color_9 nvarchar(50) NULL,
    t_show_9 int NULL,
    productID_10 int NULL,
    description_10 nvarchar(200) NULL,
    picture_10 nvarchar(200) NULL,
    color_10 nvarchar(50) NULL,
    t_show_10 int NULL,
    productID_11 int NULL,
    description_11 nvarchar(200) NULL,
    picture_11 nvarchar(200) NULL,
    color_11 nvarchar(50) NULL,
    t_show_11 int NULL,
    productID_12 int NULL,
    description_12 nvarchar(200) NULL,
    picture_12 nvarchar(200) NULL,
    color_12 nvarchar(50) NULL,
    t_show_12 int NULL,
    productID_13 int NULL,
    description_13 nvarchar(200) NULL,
    picture_13 nvarchar(200) NULL,
    color_13 nvarchar(50) NULL,
    t_show_13 int NULL,
    productID_14 int NULL,
    description_14 nvarchar(200) NULL,
    picture_14 nvarchar(200) NULL,
    color_14 nvarchar(50) NULL,
    t_show_14 int NULL,
    productID_15 int NULL,
    description_15 nvarchar(200) NULL,
    picture_15 nvarchar(200) NULL,
    color_15 nvarchar(50) NULL,
    t_show_15 int NULL,
    productID_16 int NULL,
    description_16 nvarchar(200) NULL,
    picture_16 nvarchar(200) NULL,
    color_16 nvarchar(50) NULL,
    t_show_16 int NULL,
    productID_17 int NULL,
    description_17 nvarchar(200) NULL,
    picture_17 nvarchar(200) NULL,
    color_17 nvarchar(50) NULL,
    t_show_17 int NULL,
    productID_18 int NULL,
    description_18 nvarchar(200) NULL,
    picture_18 nvarchar(200) NULL,
    color_18 nvarchar(50) NULL,
    t_show_18 int NULL,
    productID_19 int NULL,
    description_19 nvarchar(200) NULL,
    picture_19 nvarchar(200) NULL,
    color_19 nvarchar(50) NULL,
    t_show_19 int NULL,
    productID_20 int NULL,
    description_20 nvarchar(200) NULL,
    picture_20 nvarchar(200) NULL,
    color_20 nvarchar(50) NULL,
    t_show_20 int NULL,
    productID_21 int NULL,
    description_21 nvarchar(200) NULL,
    picture_21 nvarchar(200) NULL,
    color_21 nvarchar(50) NULL,
    t_show_21 int NULL,
    productID_22 int NULL,
    description_22 nvarchar(200) NULL,
    picture_22 nvarchar(200) NULL,
    color_22 nvarchar(50) NULL,
    t_show_22 int NULL,
    productID_23 int NULL,
    description_23 nvarchar(200) NULL,
    picture_23 nvarchar(200) NULL,
    color_23 nvarchar(50) NULL,
    t_show_23 int NULL,
    productID_24 int NULL,
    description_24 nvarchar(200) NULL,
    picture_24 nvarchar(200) NULL,
    color_24 nvarchar(50) NULL,
    t_show_24 int NULL
)
GO

CREATE TABLE [tableNames] (
    tableID int NOT NULL PRIMARY KEY,
    t_name nvarchar(50) NULL,
    t_level int NULL
)
GO

CREATE TABLE [floorMap] (
    tableNumber int NOT NULL PRIMARY KEY,
    theX int NULL,
    theY int NULL,
    t_level int NULL,
    t_style int NULL
)
GO

CREATE TABLE [floorMapNames] (
    theID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_nickname nvarchar(100) NULL
)
GO

CREATE TABLE [floorMapDetails] (
    theID int NULL,
    tableNumber int NULL,
    theX int NULL,
    theY int NULL,
    t_level int NULL,
    t_style int NULL
)
GO

CREATE TABLE [invoiceDetails] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_businessName nvarchar(200) NULL,
    t_abn nvarchar(50) NULL,
    t_address nvarchar(500) NULL,
    t_phone nvarchar(50) NULL
)
GO

CREATE TABLE [options] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_printerName nvarchar(200) NULL,
    t_sentToPrinterBar nvarchar(200) NULL,
    t_sentToPrinterPizza nvarchar(200) NULL,
    t_printerA nvarchar(200) NULL,
    t_printerB nvarchar(200) NULL,
    t_printerC nvarchar(200) NULL,
    t_printerD nvarchar(200) NULL,
    t_printerE nvarchar(200) NULL,
    t_cashDrawer nvarchar(100) NULL,
    alwaysPrint int NULL,
    customerDisplay int NULL,
    isPCEftpos int NULL,
    isTyro int NULL,
    outOfStockReminder int NULL,
    stockReminder int NULL,
    reLogout int NULL,
    staffDiscountNote int NULL
)
GO

CREATE TABLE [otherSettings] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_font int NULL,
    t_orderOrTakeaway int NULL,
    t_page_1 nvarchar(50) NULL,
    t_page_2 nvarchar(50) NULL,
    t_page_3 nvarchar(50) NULL,
    t_page_4 nvarchar(50) NULL,
    t_restType int NULL,
    t_inside nvarchar(50) NULL,
    t_outside nvarchar(50) NULL,
    t_upstairs nvarchar(50) NULL,
    t_downstairs nvarchar(50) NULL,
    t_usuals int NULL
)
GO

CREATE TABLE [printerNames] (
    ID int NOT NULL PRIMARY KEY,
    t_name nvarchar(100) NULL,
    t_isDisplay int NOT NULL DEFAULT 0
)
GO

CREATE TABLE [happyHour] (
    t_day int NOT NULL PRIMARY KEY,
    t_from int NULL,
    t_until int NULL,
    t_active int NOT NULL DEFAULT 0
)
GO

CREATE TABLE [scaleSettings] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    isActive int NOT NULL DEFAULT 0,
    t_port nvarchar(20) NULL,
    t_baudRate int NULL
)
GO

CREATE TABLE [docketOffers] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    isEnabled int NOT NULL DEFAULT 0,
    t_value float NULL,
    t_message nvarchar(500) NULL,
    t_expiry int NULL
)
GO

CREATE TABLE [reservations] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_staffID int NULL,
    tableID int NULL,
    t_year int NULL,
    t_month int NULL,
    t_day int NULL,
    t_duration float NULL,
    t_notes nvarchar(max) NULL,
    t_date datetime NULL,
    t_KitchenNotes nvarchar(max) NULL,
    isSeated int NOT NULL DEFAULT 0,
    t_show int NOT NULL DEFAULT 1
)
GO

CREATE TABLE [reservationContacts] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    reservationID int NULL,
    t_name nvarchar(100) NULL,
    t_contact nvarchar(50) NULL,
    t_email nvarchar(200) NULL,
    t_covers int NULL
)
GO

CREATE TABLE [reservationTimes] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    reservationID int NULL,
    tableID int NULL,
    t_year int NULL,
    t_month int NULL,
    t_day int NULL,
    t_0 int NOT NULL DEFAULT 0,
    t_0_half int NOT NULL DEFAULT 0,
    t_1 int NOT NULL DEFAULT 0,
    t_1_half int NOT NULL DEFAULT 0,
    t_2 int NOT NULL DEFAULT 0,
    t_2_half int NOT NULL DEFAULT 0,
    t_3 int NOT NULL DEFAULT 0,
    t_3_half int NOT NULL DEFAULT 0,
    t_4 int NOT NULL DEFAULT 0,
    t_4_half int NOT NULL DEFAULT 0,
    t_5 int NOT NULL DEFAULT 0,
    t_5_half int NOT NULL DEFAULT 0,
    t_6 int NOT NULL DEFAULT 0,
    t_6_half int NOT NULL DEFAULT 0,
    t_7 int NOT NULL DEFAULT 0,
    t_7_half int NOT NULL DEFAULT 0,
    t_8 int NOT NULL DEFAULT 0,
    t_8_half int NOT NULL DEFAULT 0,
    t_9 int NOT NULL DEFAULT 0,
    t_9_half int NOT NULL DEFAULT 0,
    t_10 int NOT NULL DEFAULT 0,
    t_10_half int NOT NULL DEFAULT 0,
    t_11 int NOT NULL DEFAULT 0,
    t_11_half int NOT NULL DEFAULT 0,
    t_12 int NOT NULL DEFAULT 0,
    t_12_half int NOT NULL DEFAULT 0,
    t_13 int NOT NULL DEFAULT 0,
    t_13_half int NOT NULL DEFAULT 0,
    t_14 int NOT NULL DEFAULT 0,
    t_14_half int NOT NULL DEFAULT 0,
    t_15 int NOT NULL DEFAULT 0,
    t_15_half int NOT NULL DEFAULT 0,
    t_16 int NOT NULL DEFAULT 0,
    t_16_half int NOT NULL DEFAULT 0,
    t_17 int NOT NULL DEFAULT 0,
    t_17_half int NOT NULL DEFAULT 0,
    t_18 int NOT NULL DEFAULT 0,
    t_18_half int NOT NULL DEFAULT 0,
    t_19 int NOT NULL DEFAULT 0,
    t_19_half int NOT NULL DEFAULT 0,
    t_20 int NOT NULL DEFAULT 0,
    t_20_half int NOT NULL DEFAULT 0,
    t_21 int NOT NULL DEFAULT 0,
    t_21_half int NOT NULL DEFAULT 0,
    t_22 int NOT NULL DEFAULT 0,
    t_22_half int NOT NULL DEFAULT 0,
    t_23 int NOT NULL DEFAULT 0,
    t_23_half int NOT NULL DEFAULT 0
)
GO

CREATE TABLE [kitchenDisplay] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    orderID int NULL,
    tableName nvarchar(250) NULL,
    orderItems nvarchar(max) NULL,
    staffName nvarchar(100) NULL,
    dateSent nvarchar(50) NULL,
    kitchenNumber int NULL,
    t_date datetime NULL
)
GO

CREATE TABLE [tyroTransactions] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_amount float NULL,
    t_status nvarchar(50) NULL,
    t_result nvarchar(50) NULL,
    t_auth_code nvarchar(50) NULL,
    t_trans_ref nvarchar(100) NULL,
    t_card_type nvarchar(50) NULL,
    t_gen_trans_id nvarchar(100) NULL,
    t_date datetime NULL
)
GO

CREATE TABLE [kitchenMonitor] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    t_orderID int NULL,
    t_monitor int NULL,
    t_item nvarchar(500) NULL,
    t_qty float NULL,
    tableName nvarchar(250) NULL,
    staffName nvarchar(100) NULL,
    t_date datetime NULL
)
GO
