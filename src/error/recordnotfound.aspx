<%@ Page %>
<!DOCTYPE html>
<html>
<head><title>Record not found</title></head>
<body>
    <p>The record that this page was asked for could not be found.</p>
</body>
</html>
