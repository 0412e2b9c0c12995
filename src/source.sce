<html>
<head>
<meta http-equiv="Content-Type" content="text/html; charset=Shift_JIS">
<title>ホームページ</title>
</head>
<body>
<center>ようこそ</center>
<HR>
</body>
</html>
