<%@ Page Language="C#" %>
<!DOCTYPE html>
<html xmlns="http://www.w3.org/1999/xhtml">
<head>
    <title>Record Not Found</title>
    <link href="/App_Themes/stylesheet-8000.css" rel="stylesheet" type="text/css" />
</head>
<body>
    <div class="paddingContainer">
        <div class="title">Record Not Found</div>
        <p>The record you asked for could not be found. It may have been deleted.</p>
    </div>
</body>
</html>
