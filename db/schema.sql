drop table if exists T_Factory_Detail, T_Factory, T_Product, T_Dept;
create table T_Dept(ID serial primary key, Dept_Code text, Dept_Name text);
create table T_Product(ID serial primary key, Product_Code text, Product_Name text, Product_Unit text);
create table T_Factory(ID serial primary key, Order_No text, Dept_ID int, Factory_Date date, Request_Date date,
    ZK numeric(6,2) default 1, Audit_Flag smallint default 0);
create table T_Factory_Detail(ID serial primary key, Factory_ID int, Product_ID int,
    Amount numeric(12,2), Product_Price numeric(12,2), Product_Money numeric(12,2));
insert into T_Dept(Dept_Code, Dept_Name) values ('01', '生产部'), ('02', '维修部');
insert into T_Product(Product_Code, Product_Name, Product_Unit) values ('P001', '钢板', '张'), ('P002', '螺栓', '个'), ('P003', '油漆', '桶');
insert into T_Factory(Order_No, Dept_ID, Factory_Date, Request_Date, Audit_Flag) values
    ('CK001', 1, current_date - 3, current_date - 4, 0), ('CK002', 2, current_date - 2, current_date - 3, 0),
    ('CK003', 1, current_date - 1, current_date - 2, 0), ('CK004', 2, current_date, current_date - 1, 1);
insert into T_Factory_Detail(Factory_ID, Product_ID, Amount, Product_Price, Product_Money) values
    (1, 1, 2, 100, 200), (1, 2, 10, 1.5, 15), (2, 1, 1, 105, 105), (2, 3, 3, 40, 120),
    (3, 2, 20, 1.6, 32), (3, 1, 4, 98, 392), (4, 3, 2, 42, 84);
