<html>
<head>
<title>$$main_keyword$$ - $$site_name$$</title>
<link rel="stylesheet" type="text/css" href="link.css">
</head>
<body>
<div class="header"><img src="images/img01.gif"> <a href="http://$$web_site$$">$$site_name$$</a></div>
<script type="text/javascript">google_ad_client = "pub-$$publisher_id$$";</script>
<div class="content">
$$page_contents$$
</div>
<div class="footer"><img src="images/img06.gif"> $$main_keyword$$</div>
</body>
</html>
