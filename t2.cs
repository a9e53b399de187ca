using System;
class T { static void Main() { var u = new Uri("http://www.zalvevex.com.tr/update/updmht.aspx?action=IlIlce&code=\0\0\0\0\0"); Console.WriteLine(u.AbsoluteUri); Console.WriteLine(u.AbsolutePath); } }
