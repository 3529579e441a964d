-- Tables of a program's database. T-SQL that SQLite also takes (image for the builds).
CREATE TABLE 사용자정보 (
    ID int NOT NULL PRIMARY KEY,
    성명 nvarchar(50) NOT NULL,
    비밀번호 nvarchar(50) NOT NULL,
    권한 nvarchar(20) NOT NULL,
    대화명 nvarchar(50) NOT NULL,
    최종버젼 real NOT NULL,
    최근접속 datetime NULL
);

CREATE TABLE 버젼관리 (
    ID int NOT NULL PRIMARY KEY,
    프로그램명 nvarchar(50) NOT NULL,
    버젼 real NOT NULL,
    파일경로 nvarchar(260) NULL,
    소스 image NOT NULL,
    다운로드가능 bit NULL,
    업로드일자 datetime NULL,
    비고 nvarchar(200) NULL
);
