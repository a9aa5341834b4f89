<%@ Page Language="C#" %>
<!DOCTYPE html>
<html xmlns="http://www.w3.org/1999/xhtml">
<head>
    <title>Session Expired</title>
    <link href="/App_Themes/stylesheet-8000.css" rel="stylesheet" type="text/css" />
</head>
<body>
    <div class="paddingContainer">
        <div class="title">Session Expired</div>
        <p>Your session has expired. Please open the page again from your Password List.</p>
    </div>
</body>
</html>
