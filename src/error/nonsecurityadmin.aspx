<%@ Page %>
<!DOCTYPE html>
<html>
<head><title>Access denied</title></head>
<body>
    <p>You cannot open this page: it needs a security administrator role that your account does not hold.</p>
</body>
</html>
