-- Tables read by the Stock Verification page. The server runs with --sql-mode=ORACLE.
Create Table If Not Exists MEDCATEGORY (MC_CODE Varchar(10) Primary Key, MCC_DESC Varchar(100) Not Null);
Create Table If Not Exists MEDGROUP (MG_CODE Varchar(10) Primary Key, MGC_DESC Varchar(100) Not Null);
Create Table If Not Exists MEDGENERIC (CM_CODE Varchar(10) Primary Key, CMC_DESC Varchar(200) Not Null);
Create Table If Not Exists MEDMANUFACTURER (MF_CODE Varchar(10) Primary Key, MFC_DESC Varchar(100) Not Null);
Create Table If Not Exists MEDRACK (RK_CODE Varchar(10) Primary Key, RKC_DESC Varchar(100) Not Null);
Create Table If Not Exists MEDDESC (
  IT_CODE Varchar(20) Primary Key,
  ITC_ALIAS Varchar(20),
  ITC_DESC Varchar(200) Not Null,
  MC_CODE Varchar(10) References MEDCATEGORY (MC_CODE),
  MG_CODE Varchar(10) References MEDGROUP (MG_CODE),
  CM_CODE Varchar(10) References MEDGENERIC (CM_CODE),
  MF_CODE Varchar(10) References MEDMANUFACTURER (MF_CODE));
Create Table If Not Exists PSTMEDDETL (
  ST_CODE Varchar(10),
  IT_CODE Varchar(20) References MEDDESC (IT_CODE),
  RK_CODE Varchar(10) References MEDRACK (RK_CODE),
  Primary Key (ST_CODE, IT_CODE));
Create Table If Not Exists PSTBATCH (
  ST_CODE Varchar(10),
  IT_CODE Varchar(20) References MEDDESC (IT_CODE),
  ITC_BATCHNO Varchar(30),
  ITD_EXPDATE Date,
  ITN_MRP Decimal(12, 2),
  ITN_QTY Decimal(12, 2),
  ITN_PRATE Decimal(12, 2),
  Primary Key (ST_CODE, IT_CODE, ITC_BATCHNO));
Create Table If Not Exists PSTSTOCKADJ (
  ST_CODE Varchar(10),
  IT_CODE Varchar(20) References MEDDESC (IT_CODE),
  ITC_BATCHNO Varchar(30),
  SAD_DATE Date Not Null,
  SAN_QTY Decimal(12, 2) Not Null);
