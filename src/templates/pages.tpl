<html>
<head>
<title>$$keyword$$ - $$site_name$$</title>
<link rel="stylesheet" type="text/css" href="../link.css">
</head>
<body>
<div class="header"><img src="../images/$$logo$$"> <a href="$$web_site$$">$$site_name$$</a></div>
<script type="text/javascript">google_ad_client = "pub-$$publisher_id$$";</script>
<h1><img src="../images/img02.gif"> $$keyword$$</h1>
<div class="article">
<h2>$$article_title$$</h2>
<p class="summary">$$article_summary$$</p>
<div class="body">$$article_body$$</div>
<p class="author">$$article_author$$</p>
</div>
<ul class="navigation">
$$page_navigation$$
</ul>
<div class="footer"><img src="../images/img06.gif"> $$site_name$$</div>
</body>
</html>
