-- テスト用: 会社 1 (src/schema.sql の後に読む)
INSERT INTO TENPO VALUES (1, 1, '本店'), (1, 2, '駅前店'), (1, 3, 'アウトレット店');
INSERT INTO BUNRI VALUES (1, 1, '食品'), (1, 2, '衣料'), (1, 3, '雑貨');
INSERT INTO BUMON VALUES (1, 10, '生鮮'), (1, 20, '婦人服'), (1, 30, '家庭用品');
INSERT INTO SYOHN VALUES (1, 1, 1001, 'りんご', 1, 10), (1, 1, 1002, 'ブラウス', 2, 20), (1, 1, 1003, 'マグカップ', 3, 30), (1, 2, 1001, 'みかん', 1, 10);
INSERT INTO KMF VALUES (1, 1, '山田 太郎'), (1, 2, '鈴木 花子'), (1, 100, '高橋 商店');
INSERT INTO TANTO VALUES (1, 1, '店長 一郎', 0), (1, 2, '主任 二郎', 1234);
INSERT INTO ZIPMF VALUES (1000001, '東京都千代田区', '千代田'), (1000005, '東京都千代田区', '丸の内'), (5300001, '大阪府大阪市北区', '梅田'), (600001, '北海道札幌市中央区', '北一条西');
INSERT INTO SNAME VALUES (1, 999, 101, 1), (1, 999, 103, 0);
INSERT INTO SYSTM VALUES (1, 4, 20);
