-- Sample rows for the PC stand-in: one or more in each table the transfer reads.
INSERT INTO local_user VALUES ('10', 1, 'kim', 'pw10', '김영업', '010-1234-5678'), ('20', 1, 'lee', 'pw20', '이영업', '');
INSERT INTO customer (code, ocode, compname, ceoname, compsn, telno1, fax, zipcode, addr1, addr2, status, item, part, curn_baln_buy, curn_baln_sale, multypriceno, taxmode, sale_dc, hidden, limitbaln) VALUES ('C1', 1, '한빛상사', '홍길동', '123-45-67890', '02-111-2222', '02-111-3333', '12345', '서울시', '1층', '도매', '식품', 1, 0, 50000, 0, 2, 0, 0, 1000000), ('C2', 1, '동해유통', '김철수', '', '', '', '', '부산시', '', '', '', 0, 20000, 0, 0, 1, 0, 0, 0), ('ME', 1, '우리식품', '박사장', '111-22-33333', '02-000-0000', '', '', '서울시', '2층', '', '', 9, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO storehouse VALUES (1, '본창고'), (2, '차량');
INSERT INTO product_m (code, bcode, name, norm, unit, baseprice, buyprice, saleprice, taxmode, code2, ccode, bcode2, bcode3, packqnt, classcode, hidden, loadplace) VALUES ('P1', '8801234567893', '라면', '120g', '개', 800, 700, 1000, 1, '', 'C2', '', '', 40, 'A', 0, ''), ('P2', '8809999999999', '생수', '2L', '병', 500, 400, 600, 0, '', 'C2', '', '', 6, 'B', 0, '');
INSERT INTO product_d (pcode, ccode, price, sdate, part) VALUES ('P1', 'C1', 950, '2026-01-01', 1);
INSERT INTO invn_real VALUES (1, 'P1', 100), (2, 'P1', 10), (1, 'P2', 50);
INSERT INTO options_pc VALUES ('PDA단가수정가능', '0'), ('일괄DC적용방식', '1');
INSERT INTO crcard VALUES (1, '국민카드', 2.5, 3, 0);
INSERT INTO bankbook VALUES (1, 1, '국민은행', '123-456', '홍길동', 0, 0, '');
INSERT INTO multy_price VALUES (1, 1, 'P1', 1, 900, 0);
INSERT INTO custprodmatch VALUES ('C1', 'P1', 0);
INSERT INTO pclass VALUES ('A', '식품', 1, '식품');
INSERT INTO pclsdc VALUES ('C1', 'A', 5, 0, '');
